/*
 * Binds GenericRepository to MOVTOSCAJA, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOVTOSCAJARepository : GenericRepository<MOVTOSCAJA>, IMOVTOSCAJARepository
    {

        public MOVTOSCAJARepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOVTOSCAJARepository()
        {
            this._Context = new Entities();
        }
    }
}
