/*
 * Holds a decimal ID and its DESCRIPCION text.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Web_tipo_instalacion_centroDTO {
        public  decimal ID { get; set; }
        public  string DESCRIPCION { get; set; }
    }
}
