/*
 * Binds GenericRepository to LISTAESPERA, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISTAESPERARepository : GenericRepository<LISTAESPERA>, ILISTAESPERARepository
    {

        public LISTAESPERARepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISTAESPERARepository()
        {
            this._Context = new Entities();
        }
    }
}
