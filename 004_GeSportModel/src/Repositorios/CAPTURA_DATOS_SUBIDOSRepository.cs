/*
 * Gives GenericRepository access to CAPTURA_DATOS_SUBIDOS; the Entities-taking constructor reuses
 * the caller's context while the parameterless one creates a separate Entities for itself.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAPTURA_DATOS_SUBIDOSRepository : GenericRepository<CAPTURA_DATOS_SUBIDOS>, ICAPTURA_DATOS_SUBIDOSRepository
    {
        public CAPTURA_DATOS_SUBIDOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CAPTURA_DATOS_SUBIDOSRepository()
        {
            _Context = new Entities();
        }
    }
}
