/*
 * Wraps CURSOS_CIFRAS in GenericRepository; _Context holds the caller's Entities when one is
 * passed, otherwise a fresh Entities made by this repository.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_CIFRASRepository : GenericRepository<CURSOS_CIFRAS>, ICURSOS_CIFRASRepository
    {
        public CURSOS_CIFRASRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_CIFRASRepository()
        {
            _Context = new Entities();
        }
    }
}
