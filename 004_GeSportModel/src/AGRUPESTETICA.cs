/*
 * Pairs an installation's CODCONCEPTO with a CODESTETICA text code, where AGRUPACION uses a
 * numeric link.
 */
namespace GeSportModel
{
    public class AGRUPESTETICA
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string CODESTETICA { get; set; }
    }
}
