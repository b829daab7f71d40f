/*
 * Holds just a decimal CODUSUARIO and its USUARIO string.
 */
namespace GeSportModel.Application.SQLResults.Usuarios
{
    public  class UsuariosLVDTO {
        public  decimal CODUSUARIO { get; set; }
        public  string USUARIO { get; set; }
    }
}
