/*
 * Integration tests for the repositories over the two stores. A static constructor creates both
 * stores once. Each test then inserts, edits, removes, commits, rolls back or eager-loads through
 * a repository and reads the result through a new repository, so it comes from the store and not a
 * cached context. Tests insert under different keys. The last test queries every DbSet of both
 * contexts.
 */
using System;
using System.Collections;
using System.Data.Entity;
using System.Linq;
using GeSportModel.BBDD.LIBRA;
using GeSportModel.BBDD.LIBRA.Repositorios;
using GeSportModel.Repositorios;
using Xunit;

namespace GeSportModel.Tests
{
    // Repositorios sobre el almacén Effort cargado de ../data (app.config: Entities y LibraEntities).
    // Persist_Insert descarta las altas pendientes del contexto: cada alta se confirma antes de la siguiente.
    public class StoreTests
    {
        static StoreTests()
        {
            // A static constructor runs once before the class is first used, so every test finds
            // both stores in place.
            using (var db = new Entities()) db.Database.CreateIfNotExists();
            using (var db = new LibraEntities()) db.Database.CreateIfNotExists();
        }

        [Fact]
        public void Insert_commit_and_read_back_through_a_repository()
        {
            var repositorio = new ABONADOSRepository();
            // An amount with three decimals checks that the value survives the round trip
            // unchanged.
            repositorio.Persist_Insert(new ABONADOS { CODINSTALACION = 7, CODIGO = 200, NOMBRE = "MARTA", FECALTA = new DateTime(2026, 1, 15), IMP_DESCUENTO = 12.345m });
            repositorio.CommitUoW();

            var leido = new ABONADOSRepository().GetAll().Single(a => a.CODINSTALACION == 7 && a.CODIGO == 200);
            // DNI was never set, so it reads back as null.
            Assert.Equal(new object[] { "MARTA", new DateTime(2026, 1, 15), 12.345m, null }, new object[] { leido.NOMBRE, leido.FECALTA, leido.IMP_DESCUENTO, leido.DNI });
        }

        [Fact]
        public void An_edit_a_removal_and_an_insert_are_committed_together()
        {
            var repositorio = new ABONADOSRepository();
            // The entity is tracked by the repository's context, so changing the property is
            // enough for CommitUoW to save it.
            repositorio.GetAll().Single(a => a.CODINSTALACION == 7 && a.CODIGO == 1).APELLIDOS = "García Pérez";
            repositorio.Persist_Remove(repositorio.GetAll().Single(a => a.CODINSTALACION == 8 && a.CODIGO == 1));
            repositorio.Persist_Insert(new ABONADOS { CODINSTALACION = 8, CODIGO = 2, NOMBRE = "JUAN" });
            // A single commit saves the edit, the removal and the insert.
            repositorio.CommitUoW();
            var abonados = new ABONADOSRepository().GetAll().ToList();
            Assert.DoesNotContain(abonados, a => a.CODINSTALACION == 8 && a.CODIGO == 1);
            Assert.Contains(abonados, a => a.CODINSTALACION == 8 && a.CODIGO == 2);
            Assert.Equal("García Pérez", abonados.Single(a => a.CODINSTALACION == 7 && a.CODIGO == 1).APELLIDOS);
        }

        [Fact]
        public void RollbackUoW_undoes_changes_inserts_and_removals()
        {
            var repositorio = new ABONADOSRepository();
            var abonado = repositorio.GetAll().Single(a => a.CODINSTALACION == 7 && a.CODIGO == 2);
            abonado.NOMBRE = "CAMBIADO";
            repositorio.Persist_Remove(repositorio.GetAll().Single(a => a.CODINSTALACION == 7 && a.CODIGO == 1));
            repositorio.Persist_Insert(new ABONADOS { CODINSTALACION = 7, CODIGO = 300, NOMBRE = "DESHECHO" });
            // The rollback also restores the tracked object: afterwards abonado.NOMBRE holds its
            // stored value again, as checked below.
            repositorio.RollbackUoW();
            // This commit proves that nothing was left pending after the rollback.
            repositorio.CommitUoW();
            Assert.Equal("Luis", abonado.NOMBRE);
            // && binds tighter than ||, so the filter is (installation 7 and code under 100) or
            // code 300. Only 1 and 2 remain, which shows the removal of 1 and the insert of 300
            // were both undone.
            Assert.Equal(new[] { 1m, 2m }, new ABONADOSRepository().GetAll().Where(a => a.CODINSTALACION == 7 && a.CODIGO < 100 || a.CODIGO == 300).Select(a => a.CODIGO).OrderBy(c => c));

            var clientes = new CLIENTESRepository();
            clientes.Persist_Insert(new CLIENTES { CODIGO_EMPRESA = "003", CODIGO_RAPIDO = "C0001", NOMBRE = "DESHECHO" });
            clientes.Persist_Remove(clientes.GetAll().Single(c => c.CODIGO_EMPRESA == "001"));
            clientes.RollbackUoW();
            clientes.CommitUoW();
            // Excluding 002, which another test inserts, leaves only 001. The pending insert of
            // 003 and the removal of 001 were both undone.
            Assert.Equal(new[] { "001" }, new CLIENTESRepository().GetAll().Where(c => c.CODIGO_EMPRESA != "002").Select(c => c.CODIGO_EMPRESA));
        }

        [Fact]
        public void GetAll_with_include_loads_the_association()
        {
            // The include path loads MOVTOSCAJA together with the member in one query.
            var abonado = new ABONADOSRepository().GetAll("MOVTOSCAJA").Single(a => a.CODINSTALACION == 7 && a.CODIGO == 1);
            Assert.Equal(new[] { "T0001", "T0002" }, abonado.MOVTOSCAJA.Select(m => m.NUMTICKET).OrderBy(t => t));
            // Each loaded movement points back to the same member instance, so the context links
            // both ends of the association.
            Assert.All(abonado.MOVTOSCAJA, m => Assert.Same(abonado, m.ABONADOS));
        }

        [Fact]
        public void Two_courses_of_one_installation_and_two_Libra_clients_of_one_company_are_saved_and_read_back()
        {
            var cursos = new CURSOSRepository();
            cursos.Persist_Insert(new CURSOS { CODINSTALACION = 7, CODCURSO = "NAT1", DESCRIPCION = "NATACIÓN 1" });
            // Committing before the second insert follows the rule that Persist_Insert drops
            // pending inserts.
            cursos.CommitUoW();
            cursos.Persist_Insert(new CURSOS { CODINSTALACION = 7, CODCURSO = "NAT2", DESCRIPCION = "NATACIÓN 2" });
            cursos.CommitUoW();
            Assert.Equal(new[] { "NATACIÓN 1", "NATACIÓN 2" }, new CURSOSRepository().GetAll().Where(c => c.CODINSTALACION == 7).OrderBy(c => c.CODCURSO).Select(c => c.DESCRIPCION));

            var clientes = new CLIENTESRepository();
            Assert.Equal("Club Deportivo Ribera", clientes.GetAll().Single(c => c.CODIGO_EMPRESA == "001").NOMBRE);
            // Same company code with a different CODIGO_RAPIDO; both rows read back, as the query
            // below checks.
            clientes.Persist_Insert(new CLIENTES { CODIGO_EMPRESA = "002", CODIGO_RAPIDO = "C0001", NOMBRE = "Piscina Norte" });
            clientes.CommitUoW();
            clientes.Persist_Insert(new CLIENTES { CODIGO_EMPRESA = "002", CODIGO_RAPIDO = "C0002", NOMBRE = "Piscina Sur" });
            clientes.CommitUoW();
            Assert.Equal(new[] { "Piscina Norte", "Piscina Sur" }, new CLIENTESRepository().GetAll().Where(c => c.CODIGO_EMPRESA == "002").OrderBy(c => c.CODIGO_RAPIDO).Select(c => c.NOMBRE));
        }

        [Fact]
        public void Every_entity_set_of_both_contexts_can_be_queried()
        {
            var barridos = 0;
            foreach (DbContext db in new DbContext[] { new Entities(), new LibraEntities() })
                using (db)
                    foreach (var set in db.GetType().GetProperties().Where(p => p.PropertyType.IsGenericType && p.PropertyType.GetGenericTypeDefinition() == typeof(DbSet<>)))
                    {
                        // Enumerating forces a query, so a set that cannot be read throws here.
                        foreach (var fila in (IEnumerable)set.GetValue(db)) { }
                        barridos++;
                    }
            // The count covers both contexts, so adding or removing a DbSet property in either one
            // breaks this assertion.
            Assert.Equal(232 + 3, barridos);
        }
    }
}
