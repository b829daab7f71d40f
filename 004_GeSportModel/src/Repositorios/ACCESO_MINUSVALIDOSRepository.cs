/*
 * Repository for ACCESO_MINUSVALIDOS on GenericRepository; passing one Entities instance to
 * several repositories makes them share a context, otherwise each creates its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ACCESO_MINUSVALIDOSRepository : GenericRepository<ACCESO_MINUSVALIDOS>, IACCESO_MINUSVALIDOSRepository
    {
        public ACCESO_MINUSVALIDOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public ACCESO_MINUSVALIDOSRepository()
        {
            _Context = new Entities();
        }
    }
}
