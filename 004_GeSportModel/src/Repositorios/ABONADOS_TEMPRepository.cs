/*
 * Serves ABONADOS_TEMP through GenericRepository, storing either the passed Entities context in
 * _Context or a newly created Entities when none is given.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ABONADOS_TEMPRepository : GenericRepository<ABONADOS_TEMP>, IABONADOS_TEMPRepository
    {
        public ABONADOS_TEMPRepository(Entities Context)
        {
            _Context = Context;
        }

        public ABONADOS_TEMPRepository()
        {
            _Context = new Entities();
        }
    }
}
