/*
 * Holds required decimal CODEMPRESA and CODCONCEPTO, both 0 until set, with DESCRIPCION text.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos7DTO
    {
        public decimal CODEMPRESA { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
