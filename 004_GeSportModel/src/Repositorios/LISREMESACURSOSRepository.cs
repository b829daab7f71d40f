/*
 * Binds GenericRepository to LISREMESACURSOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISREMESACURSOSRepository : GenericRepository<LISREMESACURSOS>, ILISREMESACURSOSRepository
    {

        public LISREMESACURSOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISREMESACURSOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
