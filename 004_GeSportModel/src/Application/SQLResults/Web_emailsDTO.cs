/*
 * Associates decimal installation and CODIGO values with one EMAIL string.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Web_emailsDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODIGO { get; set; }
        public  string EMAIL { get; set; }
    }
}
