/*
 * Hands out entity sets for a context and ends its unit of work with a commit or a rollback.
 */
using System.Data.Entity;

namespace GeSportModel.Contexts
{
    public interface IQueryableContext
    {
        IDbSet<TEntity> CreateDbSet<TEntity>() where TEntity : class, new();
        void CommitUoW();
        void RollbackUoW();
    }
}
