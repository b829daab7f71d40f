/*
 * Holds one task's document row for the travel-expense flow, with long ids and DESCRIPCION and
 * RUTA as text.
 */
namespace GeSportModel.Application.FlujoGastosDesplazamientoDTOs
{
    public class GestorDoc_Documento_DTO
    {
        public long IDTAREA { get; set; }
        public string DESCRIPCION { get; set; }
        public string RUTA { get; set; }
        public long IDDOCUMENTO { get; set; }
    }
}
