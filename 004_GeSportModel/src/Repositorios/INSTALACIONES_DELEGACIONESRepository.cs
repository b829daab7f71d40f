/*
 * Binds GenericRepository to INSTALACIONES_DELEGACIONES, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONES_DELEGACIONESRepository : GenericRepository<INSTALACIONES_DELEGACIONES>, IINSTALACIONES_DELEGACIONESRepository
    {

        public INSTALACIONES_DELEGACIONESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONES_DELEGACIONESRepository()
        {
            this._Context = new Entities();
        }
    }
}
