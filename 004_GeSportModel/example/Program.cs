/*
 * Runs the library once from end to end. It builds both stores, validates an invalid member DTO
 * and a valid one, and maps the valid one to an entity. It then inserts and commits that entity
 * through a repository and reads it back through a new repository. Finally it prints the first
 * client of the second context, and each step writes its outcome to the console.
 */
using System;
using System.Linq;
using GeSportModel.Application.Adapters;
using GeSportModel.Application.SQLResults;
using GeSportModel.BBDD.LIBRA;
using GeSportModel.BBDD.LIBRA.Repositorios;
using GeSportModel.Repositorios;

namespace GeSportModel.Example
{
    // Ejemplo de la librería: crea el almacén Effort (datos de ../data), valida, mapea, guarda y lee.
    class Program
    {
        static void Main()
        {
            // CreateIfNotExists returns true only when this call had to create the store, so the
            // printed value tells whether the store already existed.
            using (var db = new Entities()) Console.WriteLine("Entities creado: " + db.Database.CreateIfNotExists());
            using (var db = new LibraEntities()) Console.WriteLine("LibraEntities creado: " + db.Database.CreateIfNotExists());

            var validador = new AutoValidator<AbonadosDTO>();
            // The name is longer than the DTO allows, so IsValid comes out false and each failing
            // rule adds one line to Messages, which are printed below.
            var invalido = new AbonadosDTO { CODINSTALACION = 7, CODIGO = 100, NOMBRE = "NOMBRE DEMASIADO LARGO PARA LA FICHA" };
            var resultado = validador.Validate(invalido);
            Console.WriteLine("Abonado inválido: IsValid=" + resultado.IsValid);
            resultado.Messages.ForEach(m => Console.WriteLine("  " + m));

            var valido = new AbonadosDTO { CODINSTALACION = 7, CODIGO = 100, NOMBRE = "MARTA", APELLIDOS = "RUIZ GÓMEZ", SEXO = "M", CURSILLISTA = "N",
                                           FECALTA = new DateTime(2026, 1, 15) };
            resultado = validador.Validate(valido);
            Console.WriteLine("Abonado válido: IsValid=" + resultado.IsValid);

            var mapper = new AutoMapperConfig();
            // Initialize has to run before any map method is called on this mapper.
            mapper.Initialize();
            var repositorio = new ABONADOSRepository();
            // The insert stays pending in the repository until CommitUoW saves it.
            repositorio.Persist_Insert(mapper.mapAbonadosDTO(valido));
            repositorio.CommitUoW();

            // A new repository is used so that the row is read from the store and not from the
            // first repository's context. Single throws if the key pair is missing or repeated.
            var leido = new ABONADOSRepository().GetAll().Single(a => a.CODINSTALACION == 7 && a.CODIGO == 100);
            Console.WriteLine("Guardado y leído: {0}/{1} {2} {3} alta {4:yyyy-MM-dd}", leido.CODINSTALACION, leido.CODIGO, leido.NOMBRE, leido.APELLIDOS, leido.FECALTA);

            // First throws when the client set is empty.
            var cliente = new CLIENTESRepository().GetAll().First();
            Console.WriteLine("LIBRA cliente: {0} {1} {2} {3}", cliente.CODIGO_EMPRESA, cliente.CODIGO_RAPIDO, cliente.NIF, cliente.NOMBRE);
        }
    }
}
