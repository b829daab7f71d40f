/*
 * Wraps CONTADORES_IMPRESION in GenericRepository, storing the supplied Entities in _Context or,
 * when none is passed, a newly created Entities instance for this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONTADORES_IMPRESIONRepository : GenericRepository<CONTADORES_IMPRESION>, ICONTADORES_IMPRESIONRepository
    {
        public CONTADORES_IMPRESIONRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONTADORES_IMPRESIONRepository()
        {
            _Context = new Entities();
        }
    }
}
