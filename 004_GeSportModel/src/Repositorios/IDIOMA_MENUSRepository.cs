/*
 * Binds GenericRepository to IDIOMA_MENUS, on an Entities context passed in for sharing or on a
 * new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class IDIOMA_MENUSRepository : GenericRepository<IDIOMA_MENUS>, IIDIOMA_MENUSRepository
    {

        public IDIOMA_MENUSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public IDIOMA_MENUSRepository()
        {
            this._Context = new Entities();
        }
    }
}
