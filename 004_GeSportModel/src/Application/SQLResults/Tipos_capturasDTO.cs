/*
 * Holds a string TIPO key paired with its DESCRIPCION text.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Tipos_capturasDTO {
        public  string TIPO { get; set; }
        public  string DESCRIPCION { get; set; }
    }
}
