/*
 * A plain holder of a nullable CODIGO with its DESCRIPCION, and no logic.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCuotasServices
{
    public class ListadosMarketingDTO2
    {
        public decimal? CODIGO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
