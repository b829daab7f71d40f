/*
 * Serves DEPTOSLIBRA via GenericRepository; _Context is the caller's Entities when passed,
 * otherwise a new Entities created by this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class DEPTOSLIBRARepository : GenericRepository<DEPTOSLIBRA>, IDEPTOSLIBRARepository
    {
        public DEPTOSLIBRARepository(Entities Context)
        {
            _Context = Context;
        }

        public DEPTOSLIBRARepository()
        {
            _Context = new Entities();
        }
    }
}
