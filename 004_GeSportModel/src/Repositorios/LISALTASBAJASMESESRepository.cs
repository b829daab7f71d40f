/*
 * Binds GenericRepository to LISALTASBAJASMESES, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISALTASBAJASMESESRepository : GenericRepository<LISALTASBAJASMESES>, ILISALTASBAJASMESESRepository
    {

        public LISALTASBAJASMESESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISALTASBAJASMESESRepository()
        {
            this._Context = new Entities();
        }
    }
}
