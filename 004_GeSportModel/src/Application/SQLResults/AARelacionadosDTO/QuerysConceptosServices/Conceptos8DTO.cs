/*
 * Like Conceptos2DTO it keys by decimal CODEMPRESA and int CODCONCEPTO, but PRECIO here is a
 * string.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos8DTO
    {
        public decimal CODEMPRESA { get; set; }
        public int CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public string PRECIO { get; set; }
    }
}
