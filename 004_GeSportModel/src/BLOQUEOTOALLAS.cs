/*
 * Holds a CODCONCEPTO per installation and nothing beyond these two required codes.
 */
namespace GeSportModel
{
    public class BLOQUEOTOALLAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
    }
}
