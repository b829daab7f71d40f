/*
 * Carries a long task id with FICHERO, TIPO and RESPUESTA strings, none of which is checked.
 */
namespace GeSportModel.Application.FlujoGastosDesplazamientoDTOs
{
    public class GestorDoc_DocumentoURL_DTO
    {
        public long IDTAREA { get; set; }
        public string FICHERO { get; set; }
        public string TIPO { get; set; }
        public string RESPUESTA { get; set; }
    }
}
