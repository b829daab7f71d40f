/*
 * Binds GenericRepository to LOG_RECIBOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LOG_RECIBOSRepository : GenericRepository<LOG_RECIBOS>, ILOG_RECIBOSRepository
    {

        public LOG_RECIBOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LOG_RECIBOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
