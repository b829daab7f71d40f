/*
 * Binds GenericRepository to LAUXILIARES, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LAUXILIARESRepository : GenericRepository<LAUXILIARES>, ILAUXILIARESRepository
    {

        public LAUXILIARESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LAUXILIARESRepository()
        {
            this._Context = new Entities();
        }
    }
}
