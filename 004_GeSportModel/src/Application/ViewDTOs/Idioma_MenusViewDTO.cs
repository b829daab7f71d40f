/*
 * Holds four plain strings, among them KEYMENU, a name that PerfilesaccesosViewDTO also declares.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Idioma_MenusViewDTO
    {
        public string KEYMENU { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
        public string TIPO { get; set; }
    }
}
