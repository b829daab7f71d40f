/*
 * Repository for CAJAS on GenericRepository; _Context is either the caller's Entities or a new
 * Entities of its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAJASRepository : GenericRepository<CAJAS>, ICAJASRepository
    {
        public CAJASRepository(Entities Context)
        {
            _Context = Context;
        }

        public CAJASRepository()
        {
            _Context = new Entities();
        }
    }
}
