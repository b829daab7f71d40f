/*
 * Pairs a decimal CODUSUARIO with a USUARIO string, the same shape as UsuariosLVDTO.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Usuaariosgesport_usuarioslibraDTO {
        public  decimal CODUSUARIO { get; set; }
        public  string USUARIO { get; set; }
    }
}
