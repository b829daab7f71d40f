/*
 * Serves AGRUPESTETICA via GenericRepository, assigning _Context either from the caller's Entities
 * instance or from a new Entities the repository creates.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class AGRUPESTETICARepository : GenericRepository<AGRUPESTETICA>, IAGRUPESTETICARepository
    {
        public AGRUPESTETICARepository(Entities Context)
        {
            _Context = Context;
        }

        public AGRUPESTETICARepository()
        {
            _Context = new Entities();
        }
    }
}
