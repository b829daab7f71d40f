/*
 * Gives GenericRepository access to CURSOS_OLD; one constructor reuses the caller's Entities
 * context, the parameterless one creates a separate Entities of its own.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_OLDRepository : GenericRepository<CURSOS_OLD>, ICURSOS_OLDRepository
    {
        public CURSOS_OLDRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_OLDRepository()
        {
            _Context = new Entities();
        }
    }
}
