/*
 * Binds CONCEPTOS_SIN_LIMITE to GenericRepository, reusing the caller's Entities context when one
 * is given and otherwise creating a new Entities for its own use.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOS_SIN_LIMITERepository : GenericRepository<CONCEPTOS_SIN_LIMITE>, ICONCEPTOS_SIN_LIMITERepository
    {
        public CONCEPTOS_SIN_LIMITERepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOS_SIN_LIMITERepository()
        {
            _Context = new Entities();
        }
    }
}
