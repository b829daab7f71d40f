/*
 * Serves CURSOS_MAYO through GenericRepository, taking _Context from the supplied Entities or from
 * a new Entities when constructed without arguments.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_MAYORepository : GenericRepository<CURSOS_MAYO>, ICURSOS_MAYORepository
    {
        public CURSOS_MAYORepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_MAYORepository()
        {
            _Context = new Entities();
        }
    }
}
