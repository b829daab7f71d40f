/*
 * Pairs a course code and description with LIBRES, a non-nullable int that reads 0 when unset.
 */
namespace GeSportModel.Application.SQLResults.Cursos
{
    public  class GetListCursosPlazas {
        public  string CODCURSO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  int LIBRES { get; set; }
    }
}
