/*
 * Binds GenericRepository to LISGRUPOSFAMILIAS, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISGRUPOSFAMILIASRepository : GenericRepository<LISGRUPOSFAMILIAS>, ILISGRUPOSFAMILIASRepository
    {

        public LISGRUPOSFAMILIASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISGRUPOSFAMILIASRepository()
        {
            this._Context = new Entities();
        }
    }
}
