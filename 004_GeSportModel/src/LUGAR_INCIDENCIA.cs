/*
 * Maps a decimal CODLUGAR to two strings, ES and PT, with no logic or fallback between them.
 */
namespace GeSportModel
{
    public class LUGAR_INCIDENCIA
    {
        public decimal CODLUGAR { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
