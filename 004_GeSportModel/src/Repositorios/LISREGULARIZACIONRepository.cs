/*
 * Binds GenericRepository to LISREGULARIZACION, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISREGULARIZACIONRepository : GenericRepository<LISREGULARIZACION>, ILISREGULARIZACIONRepository
    {

        public LISREGULARIZACIONRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISREGULARIZACIONRepository()
        {
            this._Context = new Entities();
        }
    }
}
