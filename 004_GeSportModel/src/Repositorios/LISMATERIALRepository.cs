/*
 * Binds GenericRepository to LISMATERIAL, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISMATERIALRepository : GenericRepository<LISMATERIAL>, ILISMATERIALRepository
    {

        public LISMATERIALRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISMATERIALRepository()
        {
            this._Context = new Entities();
        }
    }
}
