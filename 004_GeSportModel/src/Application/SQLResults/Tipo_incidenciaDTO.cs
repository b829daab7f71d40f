/*
 * Holds a decimal CODTIPO key with ES and PT string columns beside it.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Tipo_incidenciaDTO {
        public  decimal CODTIPO { get; set; }
        public  string ES { get; set; }
        public  string PT { get; set; }
    }
}
