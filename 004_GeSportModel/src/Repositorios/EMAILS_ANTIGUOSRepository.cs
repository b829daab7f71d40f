/*
 * Repository for EMAILS_ANTIGUOS over GenericRepository; one constructor shares the caller's
 * Entities context, the parameterless one creates its own new Entities.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class EMAILS_ANTIGUOSRepository : GenericRepository<EMAILS_ANTIGUOS>, IEMAILS_ANTIGUOSRepository
    {
        public EMAILS_ANTIGUOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public EMAILS_ANTIGUOSRepository()
        {
            _Context = new Entities();
        }
    }
}
