/*
 * Minimal pair of an int CODUSUARIO and USUARIO text.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysUsuariosServices
{
    public class UsuarioDTO2
    {
        public int CODUSUARIO { get; set; }
        public string USUARIO { get; set; }
    }
}
