/*
 * Gives GenericRepository access to ACTIVIDADES, with _Context taken from the given Entities or
 * created fresh when no context is passed.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ACTIVIDADESRepository : GenericRepository<ACTIVIDADES>, IACTIVIDADESRepository
    {
        public ACTIVIDADESRepository(Entities Context)
        {
            _Context = Context;
        }

        public ACTIVIDADESRepository()
        {
            _Context = new Entities();
        }
    }
}
