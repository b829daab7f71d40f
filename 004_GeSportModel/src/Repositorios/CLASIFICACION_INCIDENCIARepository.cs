/*
 * Wraps CLASIFICACION_INCIDENCIA in GenericRepository, storing the supplied Entities in _Context
 * or, when built without arguments, creating and storing a new Entities instance instead.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CLASIFICACION_INCIDENCIARepository : GenericRepository<CLASIFICACION_INCIDENCIA>, ICLASIFICACION_INCIDENCIARepository
    {
        public CLASIFICACION_INCIDENCIARepository(Entities Context)
        {
            _Context = Context;
        }

        public CLASIFICACION_INCIDENCIARepository()
        {
            _Context = new Entities();
        }
    }
}
