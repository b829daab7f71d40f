/*
 * Pairs a required decimal CODCONCEPTO with DESCRIPCION text.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos3DTO
    {
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
