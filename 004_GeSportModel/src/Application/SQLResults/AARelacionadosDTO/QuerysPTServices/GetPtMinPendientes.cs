/*
 * Two non-nullable decimals, MINUTOSPENDIENTES and FINALIZADO, both defaulting to 0 when unset.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPTServices
{
    public class GetPtMinPendientes
    {
        public decimal MINUTOSPENDIENTES { get; set; }
        public decimal FINALIZADO { get; set; }
    }
}
