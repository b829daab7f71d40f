/*
 * Holds CODUSUARIO, USUARIO, APELLIDOS, NOMBRE and DNI. Only CODUSUARIO is a value type.
 */
namespace GeSportModel.Application.SQLResults.Usuarios
{
    public  class UsuariosPreviewDTO {
        public  decimal CODUSUARIO { get; set; }
        public  string USUARIO { get; set; }
        public  string APELLIDOS { get; set; }
        public  string NOMBRE { get; set; }
        public  string DNI { get; set; }
    }
}
