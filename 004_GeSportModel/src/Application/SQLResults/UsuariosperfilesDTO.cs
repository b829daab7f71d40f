/*
 * Pairs a decimal CODUSUARIO with a decimal ACCESO value.
 */
namespace GeSportModel.Application.SQLResults {
    public  class UsuariosperfilesDTO {
        public  decimal CODUSUARIO { get; set; }
        public  decimal ACCESO { get; set; }
    }
}
