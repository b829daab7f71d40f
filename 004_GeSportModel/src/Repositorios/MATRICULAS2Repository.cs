/*
 * Binds GenericRepository to MATRICULAS2, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MATRICULAS2Repository : GenericRepository<MATRICULAS2>, IMATRICULAS2Repository
    {

        public MATRICULAS2Repository(Entities Context)
        {
            this._Context = Context;
        }

        public MATRICULAS2Repository()
        {
            this._Context = new Entities();
        }
    }
}
