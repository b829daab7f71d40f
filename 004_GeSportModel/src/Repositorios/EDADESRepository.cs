/*
 * Binds EDADES to GenericRepository, storing the passed Entities in _Context or a fresh one when
 * none is given.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class EDADESRepository : GenericRepository<EDADES>, IEDADESRepository
    {
        public EDADESRepository(Entities Context)
        {
            _Context = Context;
        }

        public EDADESRepository()
        {
            _Context = new Entities();
        }
    }
}
