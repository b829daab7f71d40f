/*
 * Wraps COMUNICACIONES in GenericRepository, keeping the caller's Entities in _Context or creating
 * a new Entities when the parameterless constructor is used.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class COMUNICACIONESRepository : GenericRepository<COMUNICACIONES> , ICOMUNICACIONESRepository
    {
        public COMUNICACIONESRepository(Entities Context)
        {
            _Context = Context;
        }

        public COMUNICACIONESRepository()
        {
            _Context = new Entities();
        }
    }
}
