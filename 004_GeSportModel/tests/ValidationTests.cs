/*
 * Tests AutoValidator on several DTOs. They check which messages appear and in what order, how
 * tags choose the rules, and the identity-document, email, password-length and date-range checks.
 * Each test first confirms that a complete DTO is valid, then breaks some fields and compares the
 * exact list of messages.
 */
using System;
using GeSportModel.Application.Adapters;
using GeSportModel.Application.SQLResults;
using Xunit;

namespace GeSportModel.Tests
{
    public class ValidationTests
    {
        [Fact]
        public void Abonados_required_always_and_lengths_on_insert_or_update()
        {
            var validator = new AutoValidator<AbonadosDTO>();
            var dto = new AbonadosDTO { CODINSTALACION = 7, CODIGO = 1, SEXO = "H", CURSILLISTA = "N", APELLIDOS = "GARCIA" };
            Assert.True(validator.Validate(dto).IsValid);

            dto.CODIGO = 0;
            dto.APELLIDOS = new string('A', 41);
            var largo = "Apellidos debe tener menos de 41 caracteres.";
            // Messages come in rule order, required rule first. Forty-one letters break a limit
            // stated as "less than 41".
            Assert.Equal(new[] { "Código es obligatorio.", largo }, validator.Validate(dto).Messages);
            Assert.Equal(new[] { "Código es obligatorio.", largo }, validator.Validate(dto, "OnInsert").Messages);
            // With no tag, OnInsert or OnUpdate the length rule runs.
            Assert.Equal(new[] { "Código es obligatorio.", largo }, validator.Validate(dto, "OnUpdate").Messages);
            // With OnDelete only the required rule fires, since it is evaluated under every tag.
            Assert.Equal(new[] { "Código es obligatorio." }, validator.Validate(dto, "OnDelete").Messages);
        }

        [Fact]
        public void Alfresco_usuarios_takes_NIF_CIF_NIE_or_Portuguese_number_and_password_length()
        {
            var validator = new AutoValidator<Alfresco_usuariosDTO>();
            var dto = new Alfresco_usuariosDTO { CODINSTALACION = 7, EMAIL = "ana@gesport.es", USUARIO = "ana", CODPRODUCTOR = "P1", PASSWORD = "12345678" };
            // One of each accepted kind: a DNI, an NIE starting with X, a CIF and a 9-digit
            // Portuguese number. For the DNI, 12345678 mod 23 is 14, and index 14 of the NIF
            // letters is Z.
            foreach (var dni in new[] { "12345678Z", "X1234567L", "B12345674", "123456789" })
            {
                dto.DNI = dni;
                Assert.True(validator.Validate(dto).IsValid, dni);
            }

            // a cash withdrawal takes the same documents
            var retirada = new RetiradasefectivoDTO { DNI = "B12345674", NOMBRE = "CLUB", CONCEPTO = "CAMBIO", IMPORTE = 50 };
            Assert.True(new AutoValidator<RetiradasefectivoDTO>().Validate(retirada).IsValid);

            dto.DNI = "12345678A";
            dto.PASSWORD = "1234567";
            // The password message comes before the document message. 12345678A fails because its
            // letter must be Z. The leading space is part of the expected document message.
            Assert.Equal(new[] { "Contraseña debe tener entre 8 y 28 caracteres.", " 12345678A no es un NIF, CIF o NIE válido." },
                         validator.Validate(dto).Messages);
        }

        [Fact]
        public void Cursos_start_date_must_not_pass_the_end_date()
        {
            var validator = new AutoValidator<CursosDTO>();
            var dto = new CursosDTO { CODINSTALACION = 7, CODCURSO = "NAT1", DESCRIPCION = "Natación", CODEMPRESA = 1, FORMAPAGO = 1, CPTOABONADO = 10, CPTOCURSILLISTA = 11,
                                      FECINICIO = new DateTime(2026, 9, 1), FECFIN = new DateTime(2027, 6, 30) };
            Assert.True(validator.Validate(dto).IsValid);

            // A start date after the end date adds the date message after the missing description.
            dto.FECINICIO = new DateTime(2027, 7, 1);
            dto.DESCRIPCION = null;
            Assert.Equal(new[] { "Descripción es obligatorio.", "Revise las fechas" }, validator.Validate(dto).Messages);
        }

        [Fact]
        public void Preinscripciones_names_each_missing_or_wrong_field()
        {
            var validator = new AutoValidator<Preinscripciones_webDTO>();
            var dto = new Preinscripciones_webDTO
            {
                ID = 1, DNI = "12345678Z", NOMBRE = "ANA", APELLIDOS = "GARCIA", DIRECCION = "MAYOR", NUMERO = "1", PISO = "2", POBLACION = "MADRID",
                CODPOSTAL = "28001", TELEFONO1 = 600000000, TELEFONO2 = 910000000, EMAIL = "ana@gesport.es", SEXO = "M", CODCUOTA = 3,
                FECNACIM = new DateTime(1990, 1, 1), FECHA_PREINSCRIPCION = DateTime.Today, FECAPLICACION = DateTime.Today, PUBLICIDAD = "S",
                CLAVEPAIS = "ES", CUENTA = 1234, TITULAR = "ANA GARCIA", DNI_TITULAR = "12345678Z"
            };
            // The complete DTO passes with the OnInsert tag.
            Assert.True(validator.Validate(dto, "OnInsert").IsValid);

            dto.DNI = "1";
            dto.APELLIDOS = "";
            dto.EMAIL = "ana";
            dto.CODCUOTA = 0;
            dto.TELEFONO2 = null;
            // Each broken field gives exactly one message, listed in rule order rather than the
            // order of the assignments above. An empty string and a CODCUOTA of 0 both count as
            // missing.
            Assert.Equal(new[] { "DNI 1 no es un NIF, CIF o NIE válido.", "APELLIDOS es obligatorio.", "Teléfono 2 es obligatorio.",
                                 " ana no es un email válido.", "CODCUOTA es obligatorio." },
                         validator.Validate(dto, "OnInsert").Messages);
        }
    }
}
