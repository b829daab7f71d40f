/*
 * Three settable properties, a decimal CODINSTALACION and the strings NOMBRE and PASSWORD, with no
 * logic.
 */
namespace GeSportModel
{
    public class MUNDOSMS
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string PASSWORD { get; set; }
    }
}
