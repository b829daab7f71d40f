/*
 * Binds GenericRepository to MATERIAL, on an Entities context passed in for sharing or on a new
 * one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MATERIALRepository : GenericRepository<MATERIAL>, IMATERIALRepository
    {

        public MATERIALRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MATERIALRepository()
        {
            this._Context = new Entities();
        }
    }
}
