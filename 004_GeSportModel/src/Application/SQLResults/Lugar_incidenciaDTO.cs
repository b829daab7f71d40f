/*
 * Get/set record pairing one decimal code with two strings, ES and PT.
 */
namespace GeSportModel.Application.SQLResults {
    public class Lugar_incidenciaDTO
    {
        public decimal CODLUGAR { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
