/*
 * Link row pairing a user code with an installation code, both required decimals.
 */
namespace GeSportModel
{
    public partial class USUARIOSINSTALACIONES
    {
        public decimal CODUSUARIO { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
