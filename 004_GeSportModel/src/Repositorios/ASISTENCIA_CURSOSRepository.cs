/*
 * Binds ASISTENCIA_CURSOS to GenericRepository, with one constructor reusing an existing Entities
 * context and the other creating a separate Entities of its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ASISTENCIA_CURSOSRepository : GenericRepository<ASISTENCIA_CURSOS>, IASISTENCIA_CURSOSRepository
    {
        public ASISTENCIA_CURSOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public ASISTENCIA_CURSOSRepository()
        {
            _Context = new Entities();
        }
    }
}
