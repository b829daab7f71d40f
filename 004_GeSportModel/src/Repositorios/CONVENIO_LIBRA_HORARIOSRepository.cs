/*
 * Serves CONVENIO_LIBRA_HORARIOS through GenericRepository; one constructor shares the caller's
 * Entities context, while the parameterless constructor creates and keeps a separate new Entities
 * of its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONVENIO_LIBRA_HORARIOSRepository : GenericRepository<CONVENIO_LIBRA_HORARIOS>, ICONVENIO_LIBRA_HORARIOSRepository
    {
        public CONVENIO_LIBRA_HORARIOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONVENIO_LIBRA_HORARIOSRepository()
        {
            _Context = new Entities();
        }
    }
}
