/*
 * Holds a course preview as fourteen string properties. After CODIGO and DESCRIPCION, the other
 * twelve come in six pairs, such as TIPO with CODTIPO, so each label travels with its code. Every
 * code is a string here.
 */
namespace GeSportModel.Application.SQLResults.Cursos
{
    public  class CursosPreviewDTO {
        public  string CODIGO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  string TIPO { get; set; }
        public  string CODTIPO { get; set; }
        public  string TEMPORADA { get; set; }
        public  string CODTEMPORADA { get; set; }
        public  string TRIMESTREMES { get; set; }
        public  string CODTRIMESTREMES { get; set; }
        public  string ACTIVIDAD { get; set; }
        public  string CODACTIVIDAD { get; set; }
        public  string NIVELDIASEMANA { get; set; }
        public  string CODNIVELDIASEMANA { get; set; }
        public  string GRUPO { get; set; }
        public  string CODGRUPO { get; set; }
    }
}
