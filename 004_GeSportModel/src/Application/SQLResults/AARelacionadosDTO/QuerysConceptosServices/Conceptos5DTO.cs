/*
 * Holds required decimal CODCONCEPTO and PRECIO, DESCRIPCION text, and CANTIDAD as a required int.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos5DTO
    {
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal PRECIO { get; set; }
        public int CANTIDAD { get; set; }
    }
}
