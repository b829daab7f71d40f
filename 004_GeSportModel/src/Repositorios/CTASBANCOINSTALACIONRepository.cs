/*
 * Gives GenericRepository access to CTASBANCOINSTALACION, setting _Context from the supplied
 * Entities, which other repositories may also use, or from a fresh Entities.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CTASBANCOINSTALACIONRepository : GenericRepository<CTASBANCOINSTALACION>, ICTASBANCOINSTALACIONRepository
    {
        public CTASBANCOINSTALACIONRepository(Entities Context)
        {
            _Context = Context;
        }

        public CTASBANCOINSTALACIONRepository()
        {
            _Context = new Entities();
        }
    }
}
