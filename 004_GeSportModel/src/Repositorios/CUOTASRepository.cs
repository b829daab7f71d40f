/*
 * Repository for CUOTAS on GenericRepository, with _Context from the caller's Entities or a newly
 * created one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CUOTASRepository : GenericRepository<CUOTAS>, ICUOTASRepository
    {
        public CUOTASRepository(Entities Context)
        {
            _Context = Context;
        }

        public CUOTASRepository()
        {
            _Context = new Entities();
        }
    }
}
