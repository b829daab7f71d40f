/*
 * Binds GenericRepository to LISTADOSMARKETING, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISTADOSMARKETINGRepository : GenericRepository<LISTADOSMARKETING>, ILISTADOSMARKETINGRepository
    {

        public LISTADOSMARKETINGRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISTADOSMARKETINGRepository()
        {
            this._Context = new Entities();
        }
    }
}
