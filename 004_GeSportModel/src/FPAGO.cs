/*
 * Maps a required CODPAGO decimal to a NOMBRE string.
 */
namespace GeSportModel
{
    public partial class FPAGO
    {
        public decimal CODPAGO { get; set; }
        public string NOMBRE { get; set; }
    }
}
