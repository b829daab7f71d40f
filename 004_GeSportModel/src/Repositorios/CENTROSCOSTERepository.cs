/*
 * Repository for CENTROSCOSTE on GenericRepository; hand in an Entities to share a context, or
 * omit it to get a new one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CENTROSCOSTERepository : GenericRepository<CENTROSCOSTE>, ICENTROSCOSTERepository
    {
        public CENTROSCOSTERepository(Entities Context)
        {
            _Context = Context;
        }

        public CENTROSCOSTERepository()
        {
            _Context = new Entities();
        }
    }
}
