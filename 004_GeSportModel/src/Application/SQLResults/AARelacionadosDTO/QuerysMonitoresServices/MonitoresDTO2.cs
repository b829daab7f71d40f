/*
 * A plain holder of a non-nullable CODMONITOR with its NOMBRE, and no logic.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMonitoresServices
{
    public partial class MonitoresDTO2
    {
        public decimal CODMONITOR { get; set; }
        public string NOMBRE { get; set; }
    }
}
