/*
 * Holds a decimal TIPO key with ES and PT string columns.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Tipo_direccionesDTO {
        public  decimal TIPO { get; set; }
        public  string ES { get; set; }
        public  string PT { get; set; }
    }
}
