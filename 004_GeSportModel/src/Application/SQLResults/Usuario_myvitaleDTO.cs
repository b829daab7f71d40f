/*
 * Links decimal installation and CODIGO values to a LOGIN_PELTETEC and PASSWORD_PELTETEC string
 * pair.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Usuario_myvitaleDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODIGO { get; set; }
        public  string LOGIN_PELTETEC { get; set; }
        public  string PASSWORD_PELTETEC { get; set; }
    }
}
