/*
 * Pairs a numeric CODMOTIVO with a DESCRIPCION and a GRUPO text value.
 */
namespace GeSportModel
{
    public  class COD_MOTIVOS_BAJAS
    {
        public decimal CODMOTIVO { get; set; }
        public string DESCRIPCION { get; set; }
        public string GRUPO { get; set; }
    }
}
