/*
 * Holds six string properties, including CODIGO, CODTARJETA and CODINSTALACION, so codes that are
 * decimals in other types arrive here as text.
 */
namespace GeSportModel.Application.SQLResults {
    public  class VipDTO {
        public  string CODIGO { get; set; }
        public  string CODTARJETA { get; set; }
        public  string NOMBRE { get; set; }
        public  string APELLIDOS { get; set; }
        public  string DESCRIPCION { get; set; }
        public  string CODINSTALACION { get; set; }
    }
}
