/*
 * Binds GenericRepository to LISRESUMENCENTROS, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISRESUMENCENTROSRepository : GenericRepository<LISRESUMENCENTROS>, ILISRESUMENCENTROSRepository
    {

        public LISRESUMENCENTROSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISRESUMENCENTROSRepository()
        {
            this._Context = new Entities();
        }
    }
}
