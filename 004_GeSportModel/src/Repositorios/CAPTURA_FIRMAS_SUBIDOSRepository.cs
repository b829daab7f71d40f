/*
 * Repository for CAPTURA_FIRMAS_SUBIDOS over GenericRepository; callers sharing one Entities pass
 * it in, otherwise the parameterless constructor makes a new context for this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAPTURA_FIRMAS_SUBIDOSRepository : GenericRepository<CAPTURA_FIRMAS_SUBIDOS>, ICAPTURA_FIRMAS_SUBIDOSRepository
    {
        public CAPTURA_FIRMAS_SUBIDOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CAPTURA_FIRMAS_SUBIDOSRepository()
        {
            _Context = new Entities();
        }
    }
}
