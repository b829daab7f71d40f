/*
 * Holds a CODCONCEPTO and CODEMPRESA per installation, all three as required decimals, with no
 * other data.
 */
namespace GeSportModel
{
    public  class CONCEPTOS_SIN_LIMITE
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public decimal CODEMPRESA { get; set; }
    }
}
