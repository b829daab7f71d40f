/*
 * Binds GenericRepository to MOTIVOSDEVOLUCIONES, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOSDEVOLUCIONESRepository : GenericRepository<MOTIVOSDEVOLUCIONES>, IMOTIVOSDEVOLUCIONESRepository
    {

        public MOTIVOSDEVOLUCIONESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOSDEVOLUCIONESRepository()
        {
            this._Context = new Entities();
        }
    }
}
