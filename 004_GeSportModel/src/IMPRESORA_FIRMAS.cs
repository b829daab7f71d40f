/*
 * Pairs a decimal CODINSTALACION with one IMPRESORA string, with no logic.
 */
namespace GeSportModel
{
    public partial class IMPRESORA_FIRMAS
    {
        public decimal CODINSTALACION { get; set; }
        public string IMPRESORA { get; set; }
    }
}
