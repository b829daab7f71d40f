/*
 * Binds GenericRepository to MOVTOSCARGOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOVTOSCARGOSRepository : GenericRepository<MOVTOSCARGOS>, IMOVTOSCARGOSRepository
    {

        public MOVTOSCARGOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOVTOSCARGOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
