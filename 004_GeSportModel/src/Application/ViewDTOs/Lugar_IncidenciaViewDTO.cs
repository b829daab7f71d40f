/*
 * Plain data holder pairing a decimal code with two strings; no logic.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Lugar_IncidenciaViewDTO
    {
        public decimal CODLUGAR { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
