/*
 * Binds GenericRepository to LISANALISISDEVOLUCIONES, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISANALISISDEVOLUCIONESRepository : GenericRepository<LISANALISISDEVOLUCIONES>, ILISANALISISDEVOLUCIONESRepository
    {

        public LISANALISISDEVOLUCIONESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISANALISISDEVOLUCIONESRepository()
        {
            this._Context = new Entities();
        }
    }
}
