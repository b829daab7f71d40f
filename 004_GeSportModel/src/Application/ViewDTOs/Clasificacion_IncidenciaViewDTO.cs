/*
 * Pairs a non-nullable decimal CODCLASIFICACION with two plain strings, ES and PT.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Clasificacion_IncidenciaViewDTO
    {
        public decimal CODCLASIFICACION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
