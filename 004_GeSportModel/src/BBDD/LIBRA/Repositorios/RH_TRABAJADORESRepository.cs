/*
 * Repository over the RH_TRABAJADORES set, inheriting all its queries and writes from
 * GenericRepository. Its two constructors differ only in where the LibraEntities context comes
 * from.
 */
using GeSportModel.Repositorios;
using GeSportModel.Application.ListViewDTOs;
using GeSportModel.Application;
using GeSportModel.BBDD.LIBRA.Interfaces;

namespace GeSportModel.BBDD.LIBRA.Repositorios
{
    public class RH_TRABAJADORESRepository : GenericRepository<RH_TRABAJADORES>, IRH_TRABAJADORESRepository
    {
        public RH_TRABAJADORESRepository( LibraEntities Context)
            
        {
            _Context = Context;
        }

        /// <summary>
        /// Creates a context of its own, whose tracked changes are kept apart from those of any
        /// other context.
        /// </summary>
        public RH_TRABAJADORESRepository() 
        {
            _Context = new LibraEntities();
        }
    }
}
