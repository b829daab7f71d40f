/*
 * Pairs a non-nullable decimal CODIGO with a FAMILIAR string for each result row.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosFamiliarDTO
    {
        public decimal CODIGO { get; set; }
        public string FAMILIAR { get; set; }
    }
}
