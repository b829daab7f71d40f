/*
 * Binds GenericRepository to LISTA_INCIDENCIAS, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISTA_INCIDENCIASRepository : GenericRepository<LISTA_INCIDENCIAS>, ILISTA_INCIDENCIASRepository
    {

        public LISTA_INCIDENCIASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISTA_INCIDENCIASRepository()
        {
            this._Context = new Entities();
        }
    }
}
