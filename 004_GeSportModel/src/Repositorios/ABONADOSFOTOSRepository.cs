/*
 * Gives GenericRepository access to ABONADOSFOTOS through _Context, taken from the caller's
 * Entities instance or, without an argument, a new one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ABONADOSFOTOSRepository : GenericRepository<ABONADOSFOTOS>, IABONADOSFOTOSRepository
    {
        public ABONADOSFOTOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public ABONADOSFOTOSRepository()
        {
            _Context = new Entities();
        }
    }
}
