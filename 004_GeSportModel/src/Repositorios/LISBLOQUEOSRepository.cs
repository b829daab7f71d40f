/*
 * Binds GenericRepository to LISBLOQUEOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISBLOQUEOSRepository : GenericRepository<LISBLOQUEOS>, ILISBLOQUEOSRepository
    {

        public LISBLOQUEOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISBLOQUEOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
