/*
 * Binds GenericRepository to INSTALACIONES_GRABACION, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONES_GRABACIONRepository : GenericRepository<INSTALACIONES_GRABACION>, IINSTALACIONES_GRABACIONRepository
    {

        public INSTALACIONES_GRABACIONRepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONES_GRABACIONRepository()
        {
            this._Context = new Entities();
        }
    }
}
