/*
 * Binds CODIGOS_POSTALES to GenericRepository, assigning _Context from a supplied Entities that
 * other repositories may share, or from a fresh Entities otherwise.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CODIGOS_POSTALESRepository : GenericRepository<CODIGOS_POSTALES>, ICODIGOS_POSTALESRepository
    {
        public CODIGOS_POSTALESRepository(Entities Context)
        {
            _Context = Context;
        }

        public CODIGOS_POSTALESRepository()
        {
            _Context = new Entities();
        }
    }
}
