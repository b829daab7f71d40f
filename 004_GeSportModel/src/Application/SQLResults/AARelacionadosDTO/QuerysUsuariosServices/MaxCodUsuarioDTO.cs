/*
 * A single decimal CODUSUARIO, suited to a one-value result.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysUsuariosServices
{
    public class MaxCodUsuarioDTO
    {
        public decimal CODUSUARIO { get; set; }
    }
}
