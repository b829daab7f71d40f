/*
 * Binds GenericRepository to LOGS, on an Entities context passed in for sharing or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LOGSRepository : GenericRepository<LOGS>, ILOGSRepository
    {

        public LOGSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LOGSRepository()
        {
            this._Context = new Entities();
        }
    }
}
