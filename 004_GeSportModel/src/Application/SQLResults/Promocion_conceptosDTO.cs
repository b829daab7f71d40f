/*
 * Get/set record of a decimal code and a PROMOCION string.
 */
namespace GeSportModel.Application.SQLResults {
    public class Promocion_conceptosDTO
    {
        public decimal CODIGO { get; set; }
        public string PROMOCION { get; set; }
    }
}
