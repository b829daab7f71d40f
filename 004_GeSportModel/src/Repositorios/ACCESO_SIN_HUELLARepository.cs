/*
 * Repository for ACCESO_SIN_HUELLA built on GenericRepository; _Context is either the caller's
 * Entities, shared with other repositories, or a private new one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ACCESO_SIN_HUELLARepository : GenericRepository<ACCESO_SIN_HUELLA>, IACCESO_SIN_HUELLARepository
    {
        public ACCESO_SIN_HUELLARepository(Entities Context)
        {
            _Context = Context;
        }

        public ACCESO_SIN_HUELLARepository()
        {
            _Context = new Entities();
        }
    }
}
