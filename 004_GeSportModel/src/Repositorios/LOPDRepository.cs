/*
 * Binds GenericRepository to LOPD, on an Entities context passed in for sharing or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LOPDRepository : GenericRepository<LOPD>, ILOPDRepository
    {

        public LOPDRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LOPDRepository()
        {
            this._Context = new Entities();
        }
    }
}
