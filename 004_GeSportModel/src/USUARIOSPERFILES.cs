/*
 * Link row pairing a user code with a required decimal ACCESO value.
 */
namespace GeSportModel
{
    public partial class USUARIOSPERFILES
    {
        public decimal CODUSUARIO { get; set; }
        public decimal ACCESO { get; set; }
    }
}
