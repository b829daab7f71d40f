
/*
 * Holds one row: two non-nullable decimals and an OBSERVACIONES string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class TaquillasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMTAQUILLA { get; set; }
        public string OBSERVACIONES { get; set; }
    }
}
