/*
 * Serves CARGOS through GenericRepository, with _Context from a passed Entities or a newly created
 * one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CARGOSRepository : GenericRepository<CARGOS>, ICARGOSRepository
    {
        public CARGOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CARGOSRepository()
        {
            _Context = new Entities();
        }
    }
}
