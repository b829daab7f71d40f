/*
 * Binds GenericRepository to GRUPOUSOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class GRUPOUSOSRepository : GenericRepository<GRUPOUSOS>, IGRUPOUSOSRepository
    {

        public GRUPOUSOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public GRUPOUSOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
