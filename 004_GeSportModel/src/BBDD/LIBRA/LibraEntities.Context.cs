/*
 * Entity Framework 6 context for the database named by the LibraEntities connection string,
 * exposing the CLIENTES, RH_TRABAJADORES and SID_CONCEPTOS_EMPR_INST sets. Repositories read and
 * change entities through it. CommitUoW writes every tracked change in one SaveChanges call, while
 * RollbackUoW undoes pending changes in memory.
 */
namespace GeSportModel.BBDD.LIBRA
{
    using System;
    using System.Linq;
    using Contexts;
    using System.Data.Entity;
    using System.Data.Entity.Infrastructure;

    public class LibraEntities : DbContext,IQueryableContext
    {
        public LibraEntities()
            : base("name=LibraEntities")
        {
        }

        // Métodos sincronos
        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            // Code First model building is refused, so the mapping has to come from the model
            // metadata named in the connection string.
            throw new UnintentionalCodeFirstException();
        }
        public IDbSet<TEntity> CreateDbSet<TEntity>() where TEntity : class, new()
        {
            return this.Set<TEntity>();
        }

        public void CommitUoW()
        {
            this.SaveChanges();
        }

        public void RollbackUoW()
        {
            // Modified entities are read again from the database, one query each, which overwrites
            // their unsaved values. ToList takes a snapshot of the entries before their state
            // changes.
            this.ChangeTracker.Entries().Where(x => x.State.Equals(EntityState.Modified)).ToList().ForEach(each => each.Reload());
            // Added entities are detached, so a later SaveChanges won't insert them.
            this.ChangeTracker.Entries().Where(x => x.State.Equals(EntityState.Added)).ToList().ForEach(each => each.State = EntityState.Detached);
            // Deleted entities go back to Unchanged, so they won't be deleted. Entries in any
            // other state are left alone.
            this.ChangeTracker.Entries().Where(x => x.State.Equals(EntityState.Deleted)).ToList().ForEach(each => each.State = EntityState.Unchanged);
        }        

        public virtual DbSet<CLIENTES> CLIENTES { get; set; }
        public virtual DbSet<RH_TRABAJADORES> RH_TRABAJADORES { get; set; }
        public virtual DbSet<SID_CONCEPTOS_EMPR_INST> SID_CONCEPTOS_EMPR_INST { get; set; }
    }
}
