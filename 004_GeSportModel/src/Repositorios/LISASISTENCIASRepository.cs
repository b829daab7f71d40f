/*
 * Binds GenericRepository to LISASISTENCIAS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISASISTENCIASRepository : GenericRepository<LISASISTENCIAS>, ILISASISTENCIASRepository
    {

        public LISASISTENCIASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISASISTENCIASRepository()
        {
            this._Context = new Entities();
        }
    }
}
