/*
 * Binds GenericRepository to LISANALISISABONADOS, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISANALISISABONADOSRepository : GenericRepository<LISANALISISABONADOS>, ILISANALISISABONADOSRepository
    {

        public LISANALISISABONADOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISANALISISABONADOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
