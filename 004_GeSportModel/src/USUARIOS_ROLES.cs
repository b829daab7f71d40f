/*
 * Link row pairing a user code with a COD_ROL code, both required decimals.
 */
namespace GeSportModel
{
    public partial class USUARIOS_ROLES
    {
        public decimal CODUSUARIO { get; set; }
        public decimal COD_ROL { get; set; }
    }
}
