/*
 * Binds GenericRepository to LECTOR, on an Entities context passed in for sharing or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LECTORRepository : GenericRepository<LECTOR>, ILECTORRepository
    {

        public LECTORRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LECTORRepository()
        {
            this._Context = new Entities();
        }
    }
}
