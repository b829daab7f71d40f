/*
 * Binds GenericRepository to LISRECTIFICADOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISRECTIFICADOSRepository : GenericRepository<LISRECTIFICADOS>, ILISRECTIFICADOSRepository
    {

        public LISRECTIFICADOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISRECTIFICADOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
