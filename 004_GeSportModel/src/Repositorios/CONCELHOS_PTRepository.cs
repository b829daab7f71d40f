/*
 * Gives GenericRepository access to CONCELHOS_PT, with _Context set from the supplied Entities or
 * from a freshly created Entities when none is passed.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONCELHOS_PTRepository : GenericRepository<CONCELHOS_PT>, ICONCELHOS_PTRepository
    {
        public CONCELHOS_PTRepository(Entities Context)
        {
            _Context = Context;
        }

        public CONCELHOS_PTRepository()
        {
            _Context = new Entities();
        }
    }
}
