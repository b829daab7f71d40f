/*
 * Pairs a decimal CODUSUARIO with a decimal CODINSTALACION.
 */
namespace GeSportModel.Application.SQLResults {
    public  class UsuariosinstalacionesDTO {
        public  decimal CODUSUARIO { get; set; }
        public  decimal CODINSTALACION { get; set; }
    }
}
