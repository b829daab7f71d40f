/*
 * Pairs a FECHA string with a 64-bit VISITAS count, both settable.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class LisVisitasCentroDTO
    {
        public string FECHA { get; set; }
        public long VISITAS { get; set; }
    }
}
