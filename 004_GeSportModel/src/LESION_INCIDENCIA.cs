/*
 * Maps a decimal CODLESION to two text columns, ES and PT.
 */
namespace GeSportModel
{
    public partial class LESION_INCIDENCIA
    {
        public decimal CODLESION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
