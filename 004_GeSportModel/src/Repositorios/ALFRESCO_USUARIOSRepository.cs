/*
 * Wraps ALFRESCO_USUARIOS in GenericRepository, storing in _Context the supplied Entities or, when
 * constructed without arguments, a freshly created Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ALFRESCO_USUARIOSRepository : GenericRepository<ALFRESCO_USUARIOS>, IALFRESCO_USUARIOSRepository
    {
        public ALFRESCO_USUARIOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public ALFRESCO_USUARIOSRepository()
        {
            _Context = new Entities();
        }
    }
}
