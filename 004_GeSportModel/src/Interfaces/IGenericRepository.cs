/*
 * Declares a per-entity repository: command timeout access, the underlying ObjectContext and
 * ObjectSet, reads of all rows with optional Include paths, and insert, remove, commit and
 * rollback of a unit of work.
 */
using System.Collections.Generic;
using System.Data.Entity.Core.Objects;

namespace GeSportModel.Interfaces
{
    public interface IGenericRepository<TEntity> where TEntity : class, new()
    {
        void SetTimeOut(int? timeout);
        int? GetTimeOut();
        ObjectContext GetContext();
        ObjectSet<TEntity> GetObjectSet();
        IEnumerable<TEntity> GetAll();
        IEnumerable<TEntity> GetAll(params string[] Includes);
        void CommitUoW();
        void RollbackUoW();
        void Persist_Insert(TEntity Entity);
        void Persist_Remove(TEntity Entity);
    }
}
