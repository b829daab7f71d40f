/*
 * Repository over the CLIENTES set, inheriting all its data access from GenericRepository. The
 * constructors only decide which LibraEntities context it works against.
 */
using GeSportModel.Repositorios;
using GeSportModel.BBDD.LIBRA.Interfaces;

namespace GeSportModel.BBDD.LIBRA.Repositorios
{
    public class CLIENTESRepository : GenericRepository<CLIENTES>, ICLIENTESRepository
    {
        /// <summary>
        /// Uses a context owned by the caller, so changes made here share that context's tracking
        /// and its CommitUoW or RollbackUoW.
        /// </summary>
        public CLIENTESRepository( LibraEntities Context)
            
        {
            _Context = Context;
        }

        public CLIENTESRepository() 
        {
            _Context = new LibraEntities();
        }
    }
}
