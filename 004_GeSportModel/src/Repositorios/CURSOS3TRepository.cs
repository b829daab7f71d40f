/*
 * Serves CURSOS3T via GenericRepository; _Context is the supplied Entities, or a fresh Entities
 * when the parameterless constructor is used.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS3TRepository : GenericRepository<CURSOS3T>, ICURSOS3TRepository
    {
        public CURSOS3TRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS3TRepository()
        {
            _Context = new Entities();
        }
    }
}
