/*
 * Repository for CONCEPTOSLIBRA on GenericRepository, storing in _Context the caller's Entities
 * or, without an argument, a newly created Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOSLIBRARepository : GenericRepository<CONCEPTOSLIBRA>, ICONCEPTOSLIBRARepository
    {
        public CONCEPTOSLIBRARepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOSLIBRARepository()
        {
            _Context = new Entities();
        }
    }
}
