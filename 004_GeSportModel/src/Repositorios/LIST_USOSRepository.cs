/*
 * Binds GenericRepository to LIST_USOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LIST_USOSRepository : GenericRepository<LIST_USOS>, ILIST_USOSRepository
    {

        public LIST_USOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LIST_USOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
