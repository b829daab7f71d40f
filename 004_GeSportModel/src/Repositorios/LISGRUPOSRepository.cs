/*
 * Binds GenericRepository to LISGRUPOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISGRUPOSRepository : GenericRepository<LISGRUPOS>, ILISGRUPOSRepository
    {

        public LISGRUPOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISGRUPOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
