/*
 * Binds GenericRepository to HUECOS_CODIGOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class HUECOS_CODIGOSRepository : GenericRepository<HUECOS_CODIGOS>, IHUECOS_CODIGOSRepository
    {

        public HUECOS_CODIGOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public HUECOS_CODIGOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
