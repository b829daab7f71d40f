/*
 * Binds GenericRepository to LISBAJAS, on an Entities context passed in for sharing or on a new
 * one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISBAJASRepository : GenericRepository<LISBAJAS>, ILISBAJASRepository
    {

        public LISBAJASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISBAJASRepository()
        {
            this._Context = new Entities();
        }
    }
}
