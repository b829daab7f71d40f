/*
 * Links a decimal CODUSUARIO to a decimal COD_ROL and nothing more.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Usuarios_rolesDTO {
        public  decimal CODUSUARIO { get; set; }
        public  decimal COD_ROL { get; set; }
    }
}
