/*
 * Binds GenericRepository to INSTALACIONES_CENTROSTRABAJO, on an Entities context passed in so
 * that changes share one unit of work, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONES_CENTROSTRABAJORepository : GenericRepository<INSTALACIONES_CENTROSTRABAJO>, IINSTALACIONES_CENTROSTRABAJORepository
    {

        public INSTALACIONES_CENTROSTRABAJORepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONES_CENTROSTRABAJORepository()
        {
            this._Context = new Entities();
        }
    }
}
