/*
 * Binds GenericRepository to LISDEVOLUCIONESMES, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISDEVOLUCIONESMESRepository : GenericRepository<LISDEVOLUCIONESMES>, ILISDEVOLUCIONESMESRepository
    {

        public LISDEVOLUCIONESMESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISDEVOLUCIONESMESRepository()
        {
            this._Context = new Entities();
        }
    }
}
