/*
 * Lookup holder mapping a required decimal ACCESO code to a DESCRIPCION string.
 */
namespace GeSportModel
{
    public partial class TIPOSACCESOS
    {
        public decimal ACCESO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
