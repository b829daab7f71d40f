/*
 * Binds GenericRepository to MAX_ULTRECIBO, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MAX_ULTRECIBORepository : GenericRepository<MAX_ULTRECIBO>, IMAX_ULTRECIBORepository
    {

        public MAX_ULTRECIBORepository(Entities Context)
        {
            this._Context = Context;
        }

        public MAX_ULTRECIBORepository()
        {
            this._Context = new Entities();
        }
    }
}
