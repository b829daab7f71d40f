/*
 * Wraps CUOTAS_EQUIVALENTES in GenericRepository, either reusing an existing Entities context
 * handed in by the caller or creating its own new Entities without one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CUOTAS_EQUIVALENTESRepository : GenericRepository<CUOTAS_EQUIVALENTES>, ICUOTAS_EQUIVALENTESRepository
    {
        public CUOTAS_EQUIVALENTESRepository(Entities Context)
        {
            _Context = Context;
        }

        public CUOTAS_EQUIVALENTESRepository()
        {
            _Context = new Entities();
        }
    }
}
