/*
 * Serves CONCEPTOSRAPIDOS via GenericRepository, taking _Context either from an Entities handed in
 * by the caller or from a new Entities it creates itself.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOSRAPIDOSRepository : GenericRepository<CONCEPTOSRAPIDOS>, ICONCEPTOSRAPIDOSRepository
    {
        public CONCEPTOSRAPIDOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOSRAPIDOSRepository()
        {
            _Context = new Entities();
        }
    }
}
