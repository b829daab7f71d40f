/*
 * Binds CURSOS_RENOVACION to GenericRepository, assigning _Context from an Entities the caller may
 * share with other repositories, or from a freshly created Entities otherwise.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_RENOVACIONRepository : GenericRepository<CURSOS_RENOVACION>, ICURSOS_RENOVACIONRepository
    {
        public CURSOS_RENOVACIONRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_RENOVACIONRepository()
        {
            _Context = new Entities();
        }
    }
}
