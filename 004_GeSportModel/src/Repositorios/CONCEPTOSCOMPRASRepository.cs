/*
 * Binds CONCEPTOSCOMPRAS to GenericRepository; the Entities-taking constructor reuses an existing
 * context, and the parameterless one creates a separate Entities for this repository alone.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOSCOMPRASRepository : GenericRepository<CONCEPTOSCOMPRAS>, ICONCEPTOSCOMPRASRepository
    {
        public CONCEPTOSCOMPRASRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOSCOMPRASRepository()
        {
            _Context = new Entities();
        }
    }
}
