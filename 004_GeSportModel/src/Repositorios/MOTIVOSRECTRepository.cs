/*
 * Binds GenericRepository to MOTIVOSRECT, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOSRECTRepository : GenericRepository<MOTIVOSRECT>, IMOTIVOSRECTRepository
    {

        public MOTIVOSRECTRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOSRECTRepository()
        {
            this._Context = new Entities();
        }
    }
}
