/*
 * Binds BLOQUEOS to GenericRepository; pass an Entities to share its context, or use the
 * parameterless constructor for a fresh one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class BLOQUEOSRepository : GenericRepository<BLOQUEOS>, IBLOQUEOSRepository
    {
        public BLOQUEOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public BLOQUEOSRepository()
        {
            _Context = new Entities();
        }
    }
}
