/*
 * Gives GenericRepository access to CONCEPTOS; _Context is the passed Entities, or a new one when
 * constructed without arguments.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCEPTOSRepository : GenericRepository<CONCEPTOS>, ICONCEPTOSRepository
    {
        public CONCEPTOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCEPTOSRepository()
        {
            _Context = new Entities();
        }
    }
}
