/*
 * Binds AGRUPACION to GenericRepository; the Entities argument lets callers share one context,
 * while the parameterless constructor creates its own Entities.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class AGRUPACIONRepository : GenericRepository<AGRUPACION>, IAGRUPACIONRepository
    {
        public AGRUPACIONRepository(Entities Context)
        {
            _Context = Context;
        }

        public AGRUPACIONRepository()
        {
            _Context = new Entities();
        }
    }
}
