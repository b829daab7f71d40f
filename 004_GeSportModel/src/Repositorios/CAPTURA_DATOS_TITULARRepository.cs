/*
 * Binds CAPTURA_DATOS_TITULAR to GenericRepository, storing in _Context the Entities handed in or,
 * when no argument is given, a freshly created Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAPTURA_DATOS_TITULARRepository : GenericRepository<CAPTURA_DATOS_TITULAR>, ICAPTURA_DATOS_TITULARRepository
    {
        public CAPTURA_DATOS_TITULARRepository(Entities Context)
        {
            _Context = Context;
        }

        public CAPTURA_DATOS_TITULARRepository()
        {
            _Context = new Entities();
        }
    }
}
