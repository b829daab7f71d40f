/*
 * Holds one menu key with its ES and PT texts and a TIPO string.
 */
namespace GeSportModel.Application.ListViewDTOs
{
   public class Idioma_MenusListViewDTO
    {
        public string KEYMENU { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
        public string TIPO { get; set; }
    }
}
