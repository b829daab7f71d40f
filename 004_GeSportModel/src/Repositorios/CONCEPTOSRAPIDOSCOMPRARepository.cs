/*
 * Wraps CONCEPTOSRAPIDOSCOMPRA in GenericRepository; _Context is the supplied Entities, shareable
 * with other repositories, or a fresh Entities created when the parameterless constructor is used.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOSRAPIDOSCOMPRARepository : GenericRepository<CONCEPTOSRAPIDOSCOMPRA>, ICONCEPTOSRAPIDOSCOMPRARepository
    {
        public CONCEPTOSRAPIDOSCOMPRARepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOSRAPIDOSCOMPRARepository()
        {
            _Context = new Entities();
        }
    }
}
