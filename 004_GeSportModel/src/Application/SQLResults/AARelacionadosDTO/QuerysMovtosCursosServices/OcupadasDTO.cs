/*
 * Wraps a single int OCUPADAS, suited to a one-column count result.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCursosServices
{
    public class OcupadasDTO
    {
        public int OCUPADAS { get; set; }
    }
}
