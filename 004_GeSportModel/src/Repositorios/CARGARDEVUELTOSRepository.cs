/*
 * Wraps CARGARDEVUELTOS in GenericRepository, setting _Context from the supplied Entities or from
 * a new Entities when the parameterless constructor is used.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CARGARDEVUELTOSRepository : GenericRepository<CARGARDEVUELTOS>, ICARGARDEVUELTOSRepository
    {
        public CARGARDEVUELTOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CARGARDEVUELTOSRepository()
        {
            _Context = new Entities();
        }
    }
}
