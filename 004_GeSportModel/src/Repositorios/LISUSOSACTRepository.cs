/*
 * Binds GenericRepository to LISUSOSACT, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISUSOSACTRepository : GenericRepository<LISUSOSACT>, ILISUSOSACTRepository
    {

        public LISUSOSACTRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISUSOSACTRepository()
        {
            this._Context = new Entities();
        }
    }
}
