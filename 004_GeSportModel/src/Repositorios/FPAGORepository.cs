/*
 * Gives GenericRepository access to FPAGO, with _Context from a passed Entities or a newly created
 * one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class FPAGORepository : GenericRepository<FPAGO>, IFPAGORepository
    {

        public FPAGORepository(Entities Context)
        {
            _Context = Context;
        }

        public FPAGORepository()
        {
            _Context = new Entities();
        }
    }
}
