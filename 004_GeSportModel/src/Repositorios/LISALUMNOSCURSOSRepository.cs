/*
 * Binds GenericRepository to LISALUMNOSCURSOS, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISALUMNOSCURSOSRepository : GenericRepository<LISALUMNOSCURSOS>, ILISALUMNOSCURSOSRepository
    {

        public LISALUMNOSCURSOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISALUMNOSCURSOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
