/*
 * Binds GenericRepository to MOVTOSCOMPRAS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOVTOSCOMPRASRepository : GenericRepository<MOVTOSCOMPRAS>, IMOVTOSCOMPRASRepository
    {

        public MOVTOSCOMPRASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOVTOSCOMPRASRepository()
        {
            this._Context = new Entities();
        }
    }
}
