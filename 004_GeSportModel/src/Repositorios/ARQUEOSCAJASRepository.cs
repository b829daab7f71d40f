/*
 * Gives GenericRepository access to ARQUEOSCAJAS; _Context is the caller's Entities when passed,
 * otherwise a new Entities made by this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ARQUEOSCAJASRepository : GenericRepository<ARQUEOSCAJAS>, IARQUEOSCAJASRepository
    {
        public ARQUEOSCAJASRepository(Entities Context)
        {
            _Context = Context;
        }

        public ARQUEOSCAJASRepository()
        {
            _Context = new Entities();
        }
    }
}
