/*
 * Holds a decimal ACCESO key with its DESCRIPCION string.
 */
namespace GeSportModel.Application.SQLResults {
    public  class TiposaccesosDTO {
        public  decimal ACCESO { get; set; }
        public  string DESCRIPCION { get; set; }
    }
}
