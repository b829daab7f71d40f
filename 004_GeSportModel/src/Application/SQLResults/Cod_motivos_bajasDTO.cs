
/*
 * Holds a required decimal CODMOTIVO with DESCRIPCION and GRUPO strings.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Cod_motivos_bajasDTO
    {
        public decimal CODMOTIVO { get; set; }
        public string DESCRIPCION { get; set; }
        public string GRUPO { get; set; }
    }
}
