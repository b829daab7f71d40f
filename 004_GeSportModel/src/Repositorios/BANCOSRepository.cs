/*
 * Gives GenericRepository access to BANCOS, with _Context from the caller's Entities or a newly
 * created one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class BANCOSRepository : GenericRepository<BANCOS>, IBANCOSRepository
    {
        public BANCOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public BANCOSRepository()
        {
            _Context = new Entities();
        }
    }
}
