/*
 * Get/set record of a decimal code and a PROVINCIA string.
 */
namespace GeSportModel.Application.SQLResults {
    public class ProvinciasDTO
    {
        public decimal CODPROVINCIA { get; set; }
        public string PROVINCIA { get; set; }
    }
}
