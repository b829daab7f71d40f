/*
 * Binds GenericRepository to MOTIVOSBLOQUEOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOSBLOQUEOSRepository : GenericRepository<MOTIVOSBLOQUEOS>, IMOTIVOSBLOQUEOSRepository
    {

        public MOTIVOSBLOQUEOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOSBLOQUEOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
