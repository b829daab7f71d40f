/*
 * Gives GenericRepository access to CODIGOS_FACTURACION; one constructor shares the caller's
 * Entities context, the parameterless one creates a separate Entities for this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CODIGOS_FACTURACIONRepository : GenericRepository<CODIGOS_FACTURACION>, ICODIGOS_FACTURACIONRepository
    {
        public CODIGOS_FACTURACIONRepository(Entities Context)
        {
            _Context = Context;
        }

        public CODIGOS_FACTURACIONRepository()
        {
            _Context = new Entities();
        }
    }
}
