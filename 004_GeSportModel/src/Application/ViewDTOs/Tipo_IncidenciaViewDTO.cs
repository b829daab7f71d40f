/*
 * Pairs a non-nullable decimal CODTIPO with two plain strings, ES and PT.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Tipo_IncidenciaViewDTO
    {
        public decimal CODTIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
