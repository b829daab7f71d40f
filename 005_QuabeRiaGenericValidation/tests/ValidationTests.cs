/*
 * Exercises Validation<T> through the Utility rules, tags, When conditions and dependencies,
 * resource localisation, and ValidationManager with inherited rules. Every fact builds a fresh
 * validation, registers rules, and compares the messages in registration order.
 */
using System;
using System.Resources;
using QuabeRia.GenericValidation.Validators;
using Xunit;

namespace QuabeRia.GenericValidation.Tests
{
    public class Socio
    {
        public string Nombre { get; set; }
        public decimal Codigo { get; set; }
        public decimal? Telefono { get; set; }
        public string Dni { get; set; }
    }

    public class Alumno : Socio { }

    public class ValidationTests
    {
        /// <summary>
        /// Besides returning the messages, it asserts that IsValid is true exactly when there are
        /// no messages.
        /// </summary>
        private static string[] Errores(IValidation validation, object item, params string[] tags)
        {
            var result = validation.Validate(item, tags);
            Assert.Equal(result.Messages.Count == 0, result.IsValid);
            return result.Messages.ToArray();
        }

        [Fact]
        public void IsRequired_fails_on_null_empty_and_default_values()
        {
            var v = new Validation<Socio>();
            Utility.IsRequired(v.Member(p => p.Nombre));
            Utility.IsRequired(v.Member(p => p.Codigo));
            Utility.IsRequired(v.Member(p => p.Telefono));
            // A new Socio has Nombre null, Codigo 0 (the decimal default) and Telefono null, so
            // HasValue fails for all three. Each message joins the member name with the IsRequired
            // template.
            Assert.Equal(new[] { "Nombre es obligatorio.", "Codigo es obligatorio.", "Telefono es obligatorio." }, Errores(v, new Socio()));
            // The empty string fails on its length. Telefono 0 passes because the default of
            // decimal? is null, not 0.
            Assert.Equal(new[] { "Nombre es obligatorio." }, Errores(v, new Socio { Nombre = "", Codigo = 7, Telefono = 0 }));
            Assert.Empty(Errores(v, new Socio { Nombre = "Ana", Codigo = 7, Telefono = 600 }));
        }

        [Fact]
        public void Length_rules_check_bounds_with_null_as_empty()
        {
            var v = new Validation<Socio>();
            // IsLengthLowerThan is strict, so "Anab" (4) passes and "Anabe" (5) fails.
            // IsLengthBetween includes its bounds, so "abc" (3) passes, "abcd" (4) fails, and a
            // null Dni counts as length 0 and fails.
            Utility.IsLengthLowerThan(v.Member(p => p.Nombre), 5);
            Utility.IsLengthBetween(v.Member(p => p.Dni), 1, 3);
            Assert.Equal(new[] { "Dni debe tener entre 1 y 3 caracteres." }, Errores(v, new Socio { Nombre = "Ana" }));
            Assert.Empty(Errores(v, new Socio { Nombre = "Anab", Dni = "abc" }));
            Assert.Equal(new[] { "Nombre debe tener menos de 5 caracteres.", "Dni debe tener entre 1 y 3 caracteres." },
                         Errores(v, new Socio { Nombre = "Anabe", Dni = "abcd" }));
        }

        [Fact]
        public void IsLowerThan_accepts_null_and_lower_values()
        {
            var v = new Validation<Socio>();
            // Comparer<decimal?>.Default orders null below any value, so a missing Telefono
            // passes. The check is strict: 99 passes and 100 fails, with 100 formatted into the
            // message.
            Utility.IsLowerThan(v.Member(p => p.Telefono), (decimal?)100);
            Assert.Empty(Errores(v, new Socio()));
            Assert.Empty(Errores(v, new Socio { Telefono = 99 }));
            Assert.Equal(new[] { "Telefono debe ser menor que 100." }, Errores(v, new Socio { Telefono = 100 }));
        }

        [Fact]
        public void Tags_select_rules_and_Always_rules_run_with_any_tag()
        {
            var v = new Validation<Socio>();
            // Each rule returns false whenever it is evaluated, so which messages appear shows
            // which rules ran.
            Tagging.Always(v.IsValid(p => false).Message("siempre"));
            Tagging.OnInsert(v.IsValid(p => false).Message("alta"));
            Tagging.OnUpdate(Tagging.OnInsert(v.IsValid(p => false).Message("alta y cambio")));
            // Once MessageClear runs, this rule fails without adding any message. It runs only
            // without tags or with "Otro".
            v.IsValid(p => false).Tag("Otro").MessageClear();
            Assert.False(v.Validate(new Socio()).IsValid);
            // With no tags every rule is evaluated, yet only three messages appear because the
            // "Otro" rule has none.
            Assert.Equal(new[] { "siempre", "alta", "alta y cambio" }, v.Validate(new Socio()).Messages);
            // With a tag, Eval skips any rule that neither has the Always tag nor shares the given
            // tag. An unknown tag therefore leaves only the Always rule.
            Assert.Equal(new[] { "siempre", "alta y cambio" }, Errores(v, new Socio(), "OnUpdate"));
            Assert.Equal(new[] { "siempre", "alta", "alta y cambio" }, Errores(v, new Socio(), "OnInsert"));
            Assert.Equal(new[] { "siempre" }, Errores(v, new Socio(), "Ninguno"));
        }

        [Fact]
        public void When_predicate_and_dependency_decide_whether_a_rule_is_evaluated()
        {
            var v = new Validation<Socio>();
            var requerido = Utility.IsRequired(v.Member(p => p.Dni));
            // The dependency's Eval runs first. While Dni is missing it fails, so this rule is
            // skipped and its IsValid stays null. Message arguments are read from the item when
            // the message is built.
            var formato = v.IsValid(p => p.Dni.Length == 9).When(requerido).Message("{0} de {1} no es un DNI", p => p.Dni, p => p.Nombre);
            // While Codigo is 0 the condition is false, so the rule is skipped even though
            // Telefono 1 is below 600.
            var telefono = v.IsValid(p => p.Telefono > 600).When(p => p.Codigo > 0).Message("Teléfono {0} < 600", p => p.Telefono);
            Assert.Equal(new[] { "Dni es obligatorio." }, Errores(v, new Socio { Telefono = 1 }));
            Assert.Null(formato.IsValid);
            Assert.Null(telefono.IsValid);
            // GetErrorMessage returns nothing unless IsValid is exactly false, which covers a
            // skipped rule.
            Assert.Empty(formato.GetErrorMessage(new Socio()));
            // Dni "123" has a value, so the dependency passes and the length check runs and fails.
            // Codigo 1 enables the phone rule, and 1 > 600 is false.
            Assert.Equal(new[] { "123 de Ana no es un DNI", "Teléfono 1 < 600" }, Errores(v, new Socio { Nombre = "Ana", Dni = "123", Codigo = 1, Telefono = 1 }));
            Assert.False(formato.IsValid);
            Assert.Same(v, formato.Validation);
        }

        [Fact]
        public void Localisation_reads_resources_and_falls_back()
        {
            var rm = new ResourceManager("QuabeRia.GenericValidation.Tests.TestResources", typeof(ValidationTests).Assembly);
            var v = new Validation<Socio>();
            v.LocalizeMembers(rm);
            v.LocalizeMessages(rm);
            // Keys found in the resources are translated. Unknown keys come back unchanged, as the
            // next assertions show.
            Assert.Equal("Nombre del socio", v.LocalizeMember("Nombre"));
            Assert.Equal("Nombre.Miembro.Localizar.x", v.LocalizeMember("Nombre.Miembro.Localizar.x"));
            Assert.Equal(" debe ser menor que {0}.", v.LocalizeMessage("IsLowerThan"));
            Assert.Equal("NoExiste", v.LocalizeMessage("NoExiste"));
            Utility.IsRequired(v.Member(p => p.Nombre));
            // The message is the localized member name followed by the localized IsRequired
            // template.
            Assert.Equal(new[] { "Nombre del socio es un dato obligatorio" }, Errores(v, new Socio()));
        }

        /// <summary>
        /// Builds a new validation on every Resolve. Socio gets a required Nombre. Any other type
        /// gets an Alumno validation that inherits Socio's rules through this same factory and adds
        /// a required Dni.
        /// </summary>
        private class Factory : IValidationFactory
        {
            public IValidation Resolve<T>() { return Resolve(typeof(T)); }
            public IValidation Resolve(Type itemType)
            {
                if (itemType == typeof(Socio))
                {
                    var socio = new Validation<Socio>();
                    Utility.IsRequired(socio.Member(p => p.Nombre));
                    return socio;
                }
                var alumno = new Validation<Alumno>();
                alumno.Inherit<Socio>(this);
                Utility.IsRequired(alumno.Member(p => p.Dni));
                return alumno;
            }
        }

        [Fact]
        public void ValidationManager_runs_the_item_type_validation_with_inherited_rules()
        {
            // ValidationManager resolves by item.GetType(), so an Alumno gets its own validation.
            // The Socio rule's message comes first, followed by the Dni one.
            var manager = new ValidationManager(new Factory());
            Assert.Equal(new[] { "Nombre es obligatorio." }, manager.Validate(new Socio()).Messages);
            Assert.Equal(new[] { "Nombre es obligatorio.", "Dni es obligatorio." }, manager.Validate(new Alumno()).Messages);
            Assert.True(manager.Validate(new Alumno { Nombre = "Ana", Dni = "1" }).IsValid);
        }
    }
}
