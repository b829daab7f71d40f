/*
 * Has the same shape as Tipo_direccionesDTO, but its key TIPO_DOC is a string.
 */
namespace GeSportModel.Application.SQLResults {
    public  class Tipo_documentosDTO {
        public  string TIPO_DOC { get; set; }
        public  string ES { get; set; }
        public  string PT { get; set; }
    }
}
