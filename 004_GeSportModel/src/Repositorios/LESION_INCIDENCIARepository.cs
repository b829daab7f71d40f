/*
 * Binds GenericRepository to LESION_INCIDENCIA, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LESION_INCIDENCIARepository : GenericRepository<LESION_INCIDENCIA>, ILESION_INCIDENCIARepository
    {

        public LESION_INCIDENCIARepository(Entities Context)
        {
            this._Context = Context;
        }

        public LESION_INCIDENCIARepository()
        {
            this._Context = new Entities();
        }
    }
}
