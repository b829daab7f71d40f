/*
 * Binds GenericRepository to LISUSOSACTELIMINAR, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISUSOSACTELIMINARRepository : GenericRepository<LISUSOSACTELIMINAR>, ILISUSOSACTELIMINARRepository
    {

        public LISUSOSACTELIMINARRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISUSOSACTELIMINARRepository()
        {
            this._Context = new Entities();
        }
    }
}
