/*
 * Holds the rules registered for one entity type and evaluates them together with validations
 * inherited from base types resolved through a factory. Validate first runs each inherited
 * validation, then each own rule with the given tags, ANDing IsValid and collecting messages in
 * that order. Member names are localized through an optional ResourceManager. Message templates
 * come from a built-in dictionary that LocalizeMessages can override.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq.Expressions;
using System.Resources;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Validación de una entidad: las reglas registradas, las validaciones heredadas y la localización de miembros y mensajes.
    /// </summary>
    /// <typeparam name="T">Tipo de la entidad a validar</typeparam>
    public class Validation<T> : IValidation<T>
        where T : class
    {
        /// <summary>
        /// Own rules, evaluated and reported in registration order.
        /// </summary>
        private readonly List<IValidator<T>> rules = new List<IValidator<T>>();
        /// <summary>
        /// Base-type validations, always evaluated before the own rules.
        /// </summary>
        private readonly List<IValidation> inherited = new List<IValidation>();
        /// <summary>
        /// Stays null until LocalizeMembers is called; until then LocalizeMember returns the key
        /// unchanged.
        /// </summary>
        private ResourceManager memberResources;

        // Diccionario interno de plantillas de mensajes (se completa con LocalizeMessages)
        private readonly Dictionary<string, string> messages = new Dictionary<string, string>
        {
            { "IsRequired", " es obligatorio." },
            { "IsLengthLowerThan", " debe tener menos de {0} caracteres." },
            { "IsLengthBetween", " debe tener entre {0} y {1} caracteres." },
            { "IsLowerThan", " debe ser menor que {0}." }
        };

        public IValidator<T> IsValid(Expression<Func<T, bool>> expression)
        {
            // Register gives the rule its back-reference to this validation before storing it.
            var rule = new Validator<T>(expression);
            Register(rule);
            return rule;
        }

        public ValidationMember<T, U> Member<U>(Expression<Func<T, U>> expression)
        {
            return new ValidationMember<T, U>(this, expression);
        }

        public void Inherit<TBase>(IValidationFactory factory)
            where TBase : class
        {
            // The base validation is resolved once, here, not on each Validate call.
            inherited.Add(factory.Resolve<TBase>());
        }

        public ValidationResult Validate(object item, params string[] tags)
        {
            var result = new ValidationResult();
            foreach (var validation in inherited)
            {
                var inheritedResult = validation.Validate(item, tags);
                // The &= means that one failing inherited validation makes the whole result
                // invalid.
                result.IsValid &= inheritedResult.IsValid;
                result.Messages.AddRange(inheritedResult.Messages);
            }
            foreach (var rule in rules)
            {
                // The item must be a T, otherwise the cast throws. Only failing rules add
                // messages.
                if (!rule.Eval((T)item, tags))
                {
                    result.IsValid = false;
                    result.Messages.AddRange(rule.GetErrorMessage((T)item));
                }
            }
            return result;
        }

        public void LocalizeMembers(ResourceManager resourceManager)
        {
            memberResources = resourceManager;
        }

        public void LocalizeMessages(ResourceManager resourceManager)
        {
            // Reads the invariant-culture resource set, creating it if needed and trying parent
            // cultures. Each string entry is read again with GetString, so the current UI
            // culture's value wins, and it replaces or adds that template key.
            foreach (DictionaryEntry entry in resourceManager.GetResourceSet(CultureInfo.InvariantCulture, true, true))
                if (entry.Value is string)
                    messages[(string)entry.Key] = resourceManager.GetString((string)entry.Key);
        }

        public string LocalizeMessage(string templateKey)
        {
            string message;
            // An unknown key comes back as the key itself.
            return messages.TryGetValue(templateKey, out message) ? message : templateKey;
        }

        public string LocalizeMember(string memberNameKey)
        {
            // With no manager, or no resource for the key, the key itself is returned.
            return (memberResources == null ? null : memberResources.GetString(memberNameKey)) ?? memberNameKey;
        }

        public void Register<TRule>(IValidator<TRule> rule) where TRule : class
        {
            rule.Validation = this;
            // The rule must also be an IValidator<T>, otherwise the cast throws.
            rules.Add((IValidator<T>)rule);
        }
    }
}
