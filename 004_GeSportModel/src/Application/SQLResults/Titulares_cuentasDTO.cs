/*
 * Holds decimal CODINSTALACION and CODIGO values with a name, surnames, a DNI and a string TIPO.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Titulares_cuentasDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODIGO { get; set; }
        public  string NOMBRE { get; set; }
        public  string APELLIDOS { get; set; }
        public  string DNI { get; set; }
        public  string TIPO { get; set; }
    }
}
