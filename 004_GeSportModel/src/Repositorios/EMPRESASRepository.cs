/*
 * Wraps EMPRESAS in GenericRepository, taking _Context from the supplied Entities or from a new
 * Entities when constructed without arguments.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class EMPRESASRepository : GenericRepository<EMPRESAS>, IEMPRESASRepository
    {
        public EMPRESASRepository(Entities Context)
        {
            _Context = Context;
        }

        public EMPRESASRepository()
        {
            _Context = new Entities();
        }
    }
}
