/*
 * Serves BAJAS_ENTRADAS through GenericRepository, setting _Context from the supplied Entities or
 * from a new Entities when none is given.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class BAJAS_ENTRADASRepository : GenericRepository<BAJAS_ENTRADAS>, IBAJAS_ENTRADASRepository
    {
        public BAJAS_ENTRADASRepository(Entities Context)
        {
            _Context = Context;
        }

        public BAJAS_ENTRADASRepository()
        {
            _Context = new Entities();
        }
    }
}
