/*
 * Pairs a numeric installation code with its text ALIAS.
 */
namespace GeSportModel.Application.FlujoGastosDesplazamientoDTOs
{
    public class GestorDoc_Intalacion_DTO
    {
        public int CODINSTALACION { get; set; }
        public string ALIAS { get; set; }
    }
}
