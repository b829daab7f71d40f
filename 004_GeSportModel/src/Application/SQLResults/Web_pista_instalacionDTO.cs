/*
 * Holds a decimal ID, a decimal ID_INSTALACION_CENTRO and a NOMBRE string.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Web_pista_instalacionDTO {
        public  decimal ID { get; set; }
        public  decimal ID_INSTALACION_CENTRO { get; set; }
        public  string NOMBRE { get; set; }
    }
}
