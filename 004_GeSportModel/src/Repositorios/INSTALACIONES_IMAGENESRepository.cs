/*
 * Binds GenericRepository to INSTALACIONES_IMAGENES, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONES_IMAGENESRepository : GenericRepository<INSTALACIONES_IMAGENES>, IINSTALACIONES_IMAGENESRepository
    {

        public INSTALACIONES_IMAGENESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONES_IMAGENESRepository()
        {
            this._Context = new Entities();
        }
    }
}
