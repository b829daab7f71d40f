/*
 * Pairs a numeric CENTROCOSTE value with its NOMBRE text and holds no other data.
 */
namespace GeSportModel
{
    public class CENTROSCOSTE
    {
        public decimal CENTROCOSTE { get; set; }
        public string NOMBRE { get; set; }
    }
}
