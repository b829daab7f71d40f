/*
 * Pairs a non-nullable decimal TIPO with two plain strings, ES and PT.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Tipo_DireccionesViewDTO
    {
        public decimal TIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
