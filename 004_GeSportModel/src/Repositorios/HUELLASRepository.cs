/*
 * Binds GenericRepository to HUELLAS, on an Entities context passed in for sharing or on a new
 * one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class HUELLASRepository : GenericRepository<HUELLAS>, IHUELLASRepository
    {

        public HUELLASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public HUELLASRepository()
        {
            this._Context = new Entities();
        }
    }
}
