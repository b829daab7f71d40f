/*
 * Data holder pairing an installation code and a NUMTAQUILLA number with free-text OBSERVACIONES.
 */
namespace GeSportModel
{
    public partial class TAQUILLAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMTAQUILLA { get; set; }
        public string OBSERVACIONES { get; set; }
    }
}
