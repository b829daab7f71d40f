/*
 * Two required decimals, ID_PROMOCION and CODINSTALACION, and nothing else. This class does not
 * prevent duplicate pairs.
 */
namespace GeSportModel
{
    public class PROMOCIONES_INSTALACIONES
    {
        public decimal ID_PROMOCION { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
