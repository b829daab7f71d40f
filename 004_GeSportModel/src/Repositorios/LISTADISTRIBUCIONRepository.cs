/*
 * Binds GenericRepository to LISTADISTRIBUCION, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISTADISTRIBUCIONRepository : GenericRepository<LISTADISTRIBUCION>, ILISTADISTRIBUCIONRepository
    {

        public LISTADISTRIBUCIONRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISTADISTRIBUCIONRepository()
        {
            this._Context = new Entities();
        }
    }
}
