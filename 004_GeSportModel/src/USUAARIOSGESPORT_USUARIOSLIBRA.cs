/*
 * Data holder mapping a required decimal CODUSUARIO to a USUARIO string.
 */
namespace GeSportModel
{
    public partial class USUAARIOSGESPORT_USUARIOSLIBRA
    {
        public decimal CODUSUARIO { get; set; }
        public string USUARIO { get; set; }
    }
}
