/*
 * Serves COMUNICACIONES_CONTESTACIONES through GenericRepository; passing one Entities instance
 * lets this repository share a context with others, while the parameterless constructor builds its
 * own new Entities.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class COMUNICACIONES_CONTESTACIONESRepository : GenericRepository<COMUNICACIONES_CONTESTACIONES>, ICOMUNICACIONES_CONTESTACIONESRepository
    {
        public COMUNICACIONES_CONTESTACIONESRepository(Entities Context)
        {
            _Context = Context;
        }

        public COMUNICACIONES_CONTESTACIONESRepository()
        {
            _Context = new Entities();
        }
    }
}
