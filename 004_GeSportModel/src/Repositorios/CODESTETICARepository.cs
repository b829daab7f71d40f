/*
 * Serves CODESTETICA via GenericRepository, taking _Context from the caller's Entities or from a
 * newly created Entities when none is passed.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CODESTETICARepository : GenericRepository<CODESTETICA>, ICODESTETICARepository
    {
        public CODESTETICARepository(Entities Context)
        {
            _Context = Context;
        }

        public CODESTETICARepository()
        {
            _Context = new Entities();
        }
    }
}
