/*
 * Minimal pair of non-nullable decimals, CODINSTALACION and CODCONCEPTO, with no other state.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPeticionConceptosServices
{
    public class PeticionConceptosDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
    }
}
