/*
 * Holds FECHA as a string rather than a DateTime, beside a required decimal CODINSTALACION.
 */
namespace GeSportModel.Application.SQLResults
{
    public class ConsultaDTO2
    {
        public string FECHA { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
