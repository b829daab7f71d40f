/*
 * Maps a numeric CODCAUSA to two text values held in the ES and PT properties.
 */
namespace GeSportModel
{
    public class CAUSA_INCIDENCIA
    {
        public decimal CODCAUSA { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
