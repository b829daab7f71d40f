
/*
 * Holds only two required decimal codes, CODINSTALACION and CODCONCEPTO.
 */
namespace GeSportModel.Application.SQLResults
{
    public class BloqueotoallasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
    }
}
