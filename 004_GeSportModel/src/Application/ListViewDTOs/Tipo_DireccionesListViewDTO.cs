/*
 * Maps a numeric TIPO to its ES and PT texts.
 */
namespace GeSportModel.Application.ListViewDTOs
{
    public class Tipo_DireccionesListViewDTO
    {
        public decimal TIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
