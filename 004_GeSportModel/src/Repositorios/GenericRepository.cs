/*
 * Wraps one IQueryableContext to read, add and remove entities of one type, with the context set
 * by each derived repository's constructor. Reads go through CreateDbSet, and GetAll returns a
 * deferred sequence, so the query runs only when the caller enumerates it. Insert and remove
 * change only the context's tracked state. Nothing reaches the database until CommitUoW, and
 * RollbackUoW is handed to the context in the same way. The timeout and object-set helpers reach
 * the underlying ObjectContext through IObjectContextAdapter.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using GeSportModel.Interfaces;
using GeSportModel.Contexts;
using System.Data.Entity.Core.Objects;
using System.Data.Entity.Infrastructure;
using System.Data.Entity;

namespace GeSportModel.Repositorios
{
    public class GenericRepository<TEntity> : IGenericRepository<TEntity>
        where TEntity : class, new()
    {
        // Atributo para el almacenamiento en memoria del contenido de la tabla
        protected IQueryableContext _Context = null;

 
        /// <summary>
        /// A null timeout restores the provider default, and the value applies to every later
        /// command on this context.
        /// </summary>
        public void SetTimeOut(int? timeout)
        {
            ((IObjectContextAdapter)_Context).ObjectContext.CommandTimeout = timeout;
        }
        public int? GetTimeOut()
        {
            return (((IObjectContextAdapter)_Context).ObjectContext.CommandTimeout);
        }

        public ObjectSet<TEntity> GetObjectSet()
        {
            return (((IObjectContextAdapter)_Context).ObjectContext.CreateObjectSet<TEntity>());
        }

        public ObjectContext GetContext()
        {
            ObjectContext context = ((IObjectContextAdapter)_Context).ObjectContext;

            // Refreshes modified, keyed entries with ClientWins: original values are re-read from
            // the store and local edits are kept, at the cost of a database round trip on every
            // call.
            IEnumerable<object> refreshableObjects = (from entry in context.ObjectStateManager.GetObjectStateEntries(System.Data.Entity.EntityState.Modified)
                where entry.EntityKey != null select entry.Entity);
            context.Refresh(RefreshMode.ClientWins, refreshableObjects);

            return context;
        }

        #region GET All

        public IEnumerable<TEntity> GetAll()
        {
            IEnumerable<TEntity> _entities = _Context.CreateDbSet<TEntity>().AsEnumerable<TEntity>();
            return _entities;
        }

        public IEnumerable<TEntity> GetAll(params string[] Includes)
        {
            IQueryable<TEntity> rs = _Context.CreateDbSet<TEntity>().AsQueryable<TEntity>();
            // Each path eager-loads that navigation, and an empty array behaves like GetAll().
            foreach (string include in Includes)
            {
                rs = rs.Include(include);
            }
            IEnumerable<TEntity> _entities = rs.AsEnumerable<TEntity>();
            return _entities;
        }

        #endregion

        #region Operaciones de persistencia

        public void CommitUoW()
        {
            this._Context.CommitUoW();
        }

        public void RollbackUoW()
        {
            this._Context.RollbackUoW();
        }

        public void Persist_Insert(TEntity Entity)
        {
            try
            {
                // Before the add, every entry in Added state is removed from the TEntity set, so
                // only the newest pending insert remains. An exception, for instance from casting
                // an added entry of another type, ends this loop silently.
                var addedEntries = GetContext().ObjectStateManager.GetObjectStateEntries(EntityState.Added);
                foreach (var entry in addedEntries)
                {
                    TEntity obj = (TEntity)entry.Entity;
                    _Context.CreateDbSet<TEntity>().Remove(obj);
                }
            }
            catch (Exception)
            {
            }
            
            _Context.CreateDbSet<TEntity>().Add(Entity);
        }

        public void Persist_Remove(TEntity Entity)
        {
            _Context.CreateDbSet<TEntity>().Remove(Entity);
        }

        #endregion

    }
}
