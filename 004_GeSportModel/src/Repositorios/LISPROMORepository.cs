/*
 * Binds GenericRepository to LISPROMO, on an Entities context passed in for sharing or on a new
 * one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISPROMORepository : GenericRepository<LISPROMO>, ILISPROMORepository
    {

        public LISPROMORepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISPROMORepository()
        {
            this._Context = new Entities();
        }
    }
}
