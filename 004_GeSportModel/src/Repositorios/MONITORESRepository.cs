/*
 * Binds GenericRepository to MONITORES, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MONITORESRepository : GenericRepository<MONITORES>, IMONITORESRepository
    {

        public MONITORESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MONITORESRepository()
        {
            this._Context = new Entities();
        }
    }
}
