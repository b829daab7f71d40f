/*
 * Wraps BLOQUEOTOALLAS in GenericRepository, keeping the passed Entities in _Context or creating a
 * new Entities when constructed without arguments.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class BLOQUEOTOALLASRepository : GenericRepository<BLOQUEOTOALLAS>, IBLOQUEOTOALLASRepository
    {
        public BLOQUEOTOALLASRepository(Entities Context)
        {
            _Context = Context;
        }

        public BLOQUEOTOALLASRepository()
        {
            _Context = new Entities();
        }
    }
}
