/*
 * Binds GenericRepository to INSTALACIONES, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class INSTALACIONESRepository : GenericRepository<INSTALACIONES>, IINSTALACIONESRepository
    {

        public INSTALACIONESRepository(Entities Context)
        {
            this._Context = Context;
        }

        public INSTALACIONESRepository()
        {
            this._Context = new Entities();
        }
    }
}
