/*
 * Binds GenericRepository to ABONADOS; one constructor reuses a caller's Entities context, the
 * parameterless one builds a fresh Entities for itself.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ABONADOSRepository : GenericRepository<ABONADOS>, IABONADOSRepository
    {

        public ABONADOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public ABONADOSRepository()
        {
            _Context = new Entities();
        }
    }
}
