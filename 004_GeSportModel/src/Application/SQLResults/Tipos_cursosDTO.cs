/*
 * Holds a decimal CODTIPO and its DESCRIPCION, a separate string TIPO, and PRUEBA_NIVEL stored as
 * a string, not a bool.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Tipos_cursosDTO {
        public  decimal CODTIPO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  string TIPO { get; set; }
        public  string PRUEBA_NIVEL { get; set; }
    }
}
