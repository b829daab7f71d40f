/*
 * Wraps DEPARTAMENTOS_EMPRESA in GenericRepository, keeping the supplied Entities in _Context or,
 * when built without arguments, creating a new Entities instance and storing that instead.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class DEPARTAMENTOS_EMPRESARepository : GenericRepository<DEPARTAMENTOS_EMPRESA>, IDEPARTAMENTOS_EMPRESARepository
    {
        public DEPARTAMENTOS_EMPRESARepository(Entities Context)
        {
            _Context = Context;
        }

        public DEPARTAMENTOS_EMPRESARepository()
        {
            _Context = new Entities();
        }
    }
}
