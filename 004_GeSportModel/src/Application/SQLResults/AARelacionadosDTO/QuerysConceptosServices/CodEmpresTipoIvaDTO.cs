/*
 * Pairs two required decimals, CODEMPRESA and TIPOIVA, both 0 until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class CodEmpresTipoIvaDTO
    {
        public decimal CODEMPRESA { get; set; }
        public decimal TIPOIVA { get; set; }
    }
}
