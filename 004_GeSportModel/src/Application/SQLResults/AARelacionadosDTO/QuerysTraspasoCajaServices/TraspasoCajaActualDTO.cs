/*
 * Pairs a decimal CODCAJA with its DESCRIPCION text, with no logic.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTraspasoCajaServices
{
    public class TraspasoCajaActualDTO
    {
        public decimal CODCAJA { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
