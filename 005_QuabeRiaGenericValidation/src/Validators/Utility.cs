using System;
using System.Collections.Generic;
using System.Linq.Expressions;

namespace QuabeRia.GenericValidation.Validators
{
    /// <summary>
    /// Reglas habituales sobre un miembro: cada una se registra en la validación del miembro con su mensaje
    /// (nombre localizado del miembro + plantilla localizada con la clave del nombre de la regla).
    /// </summary>
    public static class Utility
    {
        /// <summary>
        /// El miembro debe tener valor: no nulo, no vacío y distinto del valor por defecto de su tipo.
        /// </summary>
        public static IValidator<T> IsRequired<T, U>(ValidationMember<T, U> member)
            where T : class
        {
            var value = member.Expression.Compile();
            return Register(member, p => HasValue(value(p)), "IsRequired");
        }

        /// <summary>
        /// La longitud del texto debe ser menor que max (un texto nulo tiene longitud 0).
        /// </summary>
        public static IValidator<T> IsLengthLowerThan<T>(ValidationMember<T, string> member, int max)
            where T : class
        {
            var value = member.Expression.Compile();
            return Register(member, p => (value(p) ?? "").Length < max, "IsLengthLowerThan", max);
        }

        /// <summary>
        /// La longitud del texto debe estar entre min y max, ambos incluidos (un texto nulo tiene longitud 0).
        /// </summary>
        public static IValidator<T> IsLengthBetween<T>(ValidationMember<T, string> member, int min, int max)
            where T : class
        {
            var value = member.Expression.Compile();
            return Register(member, p => (value(p) ?? "").Length >= min && (value(p) ?? "").Length <= max, "IsLengthBetween", min, max);
        }

        /// <summary>
        /// El valor del miembro debe ser menor que max (un valor nulo es menor que cualquiera).
        /// </summary>
        public static IValidator<T> IsLowerThan<T, U>(ValidationMember<T, U> member, U max)
            where T : class
        {
            var value = member.Expression.Compile();
            return Register(member, p => Comparer<U>.Default.Compare(value(p), max) < 0, "IsLowerThan", max);
        }

        private static bool HasValue<U>(U value)
        {
            var text = value as string;
            return text != null ? text.Length > 0 : !EqualityComparer<U>.Default.Equals(value, default(U));
        }

        private static IValidator<T> Register<T, U>(ValidationMember<T, U> member, Expression<Func<T, bool>> expression, string templateKey, params object[] args)
            where T : class
        {
            var validation = member.Validation;
            var rule = new Validator<T>(expression);
            validation.Register(rule);
            return rule.Message(validation.LocalizeMember(member.Name) + validation.LocalizeMessage(templateKey), args);
        }
    }
}
