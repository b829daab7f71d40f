/*
 * Serves EVDEVIK_TITULAR through GenericRepository; _Context holds either the Entities handed in
 * by the caller or a freshly created Entities of its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class EVDEVIK_TITULARRepository : GenericRepository<EVDEVIK_TITULAR>, IEVDEVIK_TITULARRepository
    {
        public EVDEVIK_TITULARRepository(Entities Context)
        {
            _Context = Context;
        }

        public EVDEVIK_TITULARRepository()
        {
            _Context = new Entities();
        }
    }
}
