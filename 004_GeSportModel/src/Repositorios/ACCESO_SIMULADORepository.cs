/*
 * Wraps ACCESO_SIMULADO in GenericRepository, setting _Context from a supplied Entities or, with
 * the parameterless constructor, from a new Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ACCESO_SIMULADORepository : GenericRepository<ACCESO_SIMULADO>, IACCESO_SIMULADORepository
    {
        public ACCESO_SIMULADORepository(Entities Context)
        {
            _Context = Context;
        }

        public ACCESO_SIMULADORepository()
        {
            _Context = new Entities();
        }
    }
}
