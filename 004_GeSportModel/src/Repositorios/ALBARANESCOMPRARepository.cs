/*
 * Repository for ALBARANESCOMPRA on GenericRepository; hand in an existing Entities to share a
 * context, or omit it to get a new one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ALBARANESCOMPRARepository : GenericRepository<ALBARANESCOMPRA>, IALBARANESCOMPRARepository
    {
        public ALBARANESCOMPRARepository(Entities Context)
        {
            _Context = Context;
        }

        public ALBARANESCOMPRARepository()
        {
            _Context = new Entities();
        }
    }
}
