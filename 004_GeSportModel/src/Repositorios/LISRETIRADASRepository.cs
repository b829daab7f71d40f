/*
 * Binds GenericRepository to LISRETIRADAS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISRETIRADASRepository : GenericRepository<LISRETIRADAS>, ILISRETIRADASRepository
    {

        public LISRETIRADASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISRETIRADASRepository()
        {
            this._Context = new Entities();
        }
    }
}
