/*
 * Plain row holding a decimal ID, a decimal ID_INSTALACION_CENTRO and a NOMBRE string.
 */
namespace GeSportModel
{
    public partial class WEB_PISTA_INSTALACION
    {
        public decimal ID { get; set; }
        public decimal ID_INSTALACION_CENTRO { get; set; }
        public string NOMBRE { get; set; }
    }
}
