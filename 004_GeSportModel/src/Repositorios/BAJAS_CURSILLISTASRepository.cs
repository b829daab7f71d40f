/*
 * Repository for BAJAS_CURSILLISTAS over GenericRepository; sharing one Entities among
 * repositories needs the context-taking constructor, otherwise each builds its own context.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class BAJAS_CURSILLISTASRepository : GenericRepository<BAJAS_CURSILLISTAS>, IBAJAS_CURSILLISTASRepository
    {
        public BAJAS_CURSILLISTASRepository(Entities Context)
        {
            _Context = Context;
        }

        public BAJAS_CURSILLISTASRepository()
        {
            _Context = new Entities();
        }
    }
}
