/*
 * Wraps a single DNI text value, null until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDNIDTO
    {
        public string DNI { get; set; }
    }
}
