/*
 * Plain record that starts with the non-nullable decimals CODINSTALACION, NUMERO, CODSESION and
 * CODUSUARIO, as several LIS classes do.
 */
namespace GeSportModel
{
    public partial class LAUXILIARES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string CODIGO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
