/*
 * Gives GenericRepository access to CURSOS, keeping the passed Entities in _Context or creating a
 * new one otherwise.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOSRepository : GenericRepository<CURSOS>, ICURSOSRepository
    {
        public CURSOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOSRepository()
        {
            _Context = new Entities();
        }
    }
}
