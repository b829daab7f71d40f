/*
 * Binds GenericRepository to IDS_PROPUESTAS_TRABAJADORES, on an Entities context passed in so that
 * changes share one unit of work, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class IDS_PROPUESTAS_TRABAJADORESRepository : GenericRepository<IDS_PROPUESTAS_TRABAJADORES>, IIDS_PROPUESTAS_TRABAJADORESRepository
    {

        public IDS_PROPUESTAS_TRABAJADORESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public IDS_PROPUESTAS_TRABAJADORESRepository()
        {
            this._Context = new Entities();
        }
    }
}
