/*
 * Keyed by the KEYMENU string, with one string per ES and PT plus TIPO. A missing text is simply
 * null.
 */
namespace GeSportModel
{
    public partial class IDIOMA_MENUS
    {
        public string KEYMENU { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
        public string TIPO { get; set; }
    }
}
