/*
 * Maps a required CONCEPTO_ID decimal to a NOMBRE string.
 */
namespace GeSportModel
{
    public partial class DEPTOSLIBRA
    {
        public decimal CONCEPTO_ID { get; set; }
        public string NOMBRE { get; set; }
    }
}
