/*
 * Binds CAUSA_INCIDENCIA to GenericRepository, either reusing an Entities context passed by the
 * caller or creating its own new Entities without one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAUSA_INCIDENCIARepository : GenericRepository<CAUSA_INCIDENCIA>, ICAUSA_INCIDENCIARepository
    {
        public CAUSA_INCIDENCIARepository(Entities Context)
        {
            _Context = Context;
        }

        public CAUSA_INCIDENCIARepository()
        {
            _Context = new Entities();
        }
    }
}
