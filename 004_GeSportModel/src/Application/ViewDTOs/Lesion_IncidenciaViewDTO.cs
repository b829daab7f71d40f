/*
 * Pairs a non-nullable decimal CODLESION with two strings, ES and PT.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Lesion_IncidenciaViewDTO
    {
        public decimal CODLESION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
