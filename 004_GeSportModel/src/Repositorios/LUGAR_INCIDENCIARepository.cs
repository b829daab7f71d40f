/*
 * Binds GenericRepository to LUGAR_INCIDENCIA, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LUGAR_INCIDENCIARepository : GenericRepository<LUGAR_INCIDENCIA>, ILUGAR_INCIDENCIARepository
    {

        public LUGAR_INCIDENCIARepository(Entities Context)
        {
            this._Context = Context;
        }

        public LUGAR_INCIDENCIARepository()
        {
            this._Context = new Entities();
        }
    }
}
