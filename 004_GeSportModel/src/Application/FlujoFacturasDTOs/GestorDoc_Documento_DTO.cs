/*
 * Holds one task's document row for the invoice flow, with decimal ids and DESCRIPCION and RUTA as
 * text.
 */
namespace GeSportModel.Application.FlujoFacturasDTOs
{
    public class GestorDoc_Documento_DTO
    {
        public decimal IDTAREA { get; set; }
        public string DESCRIPCION { get; set; }
        public string RUTA { get; set; }
        public decimal IDDOCUMENTO { get; set; }
    }
}
