/*
 * Holds FECHA_INSERCION as a string rather than a date, beside a required decimal CODINSTALACION.
 */
namespace GeSportModel.Application.SQLResults
{
    public class ConsultaDTO3
    {
        public string FECHA_INSERCION { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
