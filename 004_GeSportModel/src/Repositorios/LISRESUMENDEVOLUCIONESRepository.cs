/*
 * Binds GenericRepository to LISRESUMENDEVOLUCIONES, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISRESUMENDEVOLUCIONESRepository : GenericRepository<LISRESUMENDEVOLUCIONES>, ILISRESUMENDEVOLUCIONESRepository
    {

        public LISRESUMENDEVOLUCIONESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISRESUMENDEVOLUCIONESRepository()
        {
            this._Context = new Entities();
        }
    }
}
