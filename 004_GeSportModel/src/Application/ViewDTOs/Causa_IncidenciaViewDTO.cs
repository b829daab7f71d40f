/*
 * Pairs a non-nullable decimal CODCAUSA with two strings, ES and PT.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Causa_IncidenciaViewDTO
    {
        public decimal CODCAUSA { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
