/*
 * Binds GenericRepository to INSTALACIONES_RECIBOS_24H, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONES_RECIBOS_24HRepository : GenericRepository<INSTALACIONES_RECIBOS_24H>, IINSTALACIONES_RECIBOS_24HRepository
    {

        public INSTALACIONES_RECIBOS_24HRepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONES_RECIBOS_24HRepository()
        {
            this._Context = new Entities();
        }
    }
}
