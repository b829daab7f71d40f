/*
 * Pairs a decimal CODIGO with a PROMOCION string. That string is not tied to the decimal
 * ID_PROMOCION of the PROMOCION class.
 */
namespace GeSportModel
{
    public class PROMOCION_CONCEPTOS
    {
        public decimal CODIGO { get; set; }
        public string PROMOCION { get; set; }
    }
}
