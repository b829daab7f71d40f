/*
 * Repository for CURSOS_ABRIL over GenericRepository, storing in _Context either the Entities
 * supplied by the caller or a newly created Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_ABRILRepository : GenericRepository<CURSOS_ABRIL>, ICURSOS_ABRILRepository
    {
        public CURSOS_ABRILRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_ABRILRepository()
        {
            _Context = new Entities();
        }
    }
}
