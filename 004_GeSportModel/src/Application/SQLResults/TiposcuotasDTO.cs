/*
 * Holds a decimal CODTIPO key with its DESCRIPCION text and nothing else.
 */
namespace GeSportModel.Application.SQLResults {
    public  class TiposcuotasDTO {
        public  decimal CODTIPO { get; set; }
        public  string DESCRIPCION { get; set; }
    }
}
