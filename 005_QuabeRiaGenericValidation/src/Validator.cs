using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Regla de validación de una entidad: expresión, tags, condiciones, dependencias y mensajes de error.
    /// </summary>
    /// <typeparam name="TEntity">Tipo de la entidad donde se va a validar.</typeparam>
    public class Validator<TEntity> : IValidator<TEntity>
        where TEntity : class
    {
        private readonly Func<TEntity, bool> rule;
        private readonly List<string> tags = new List<string>();
        private readonly List<Func<TEntity, bool>> conditions = new List<Func<TEntity, bool>>();
        private readonly List<IValidator<TEntity>> dependencies = new List<IValidator<TEntity>>();
        private readonly List<Func<TEntity, string>> messages = new List<Func<TEntity, string>>();

        /// <param name="expression">Lambda que devuelve TRUE si la entidad es válida.</param>
        public Validator(Expression<Func<TEntity, bool>> expression)
        {
            rule = expression.Compile();
        }

        public bool? IsValid { get; set; }

        public IValidation Validation { get; set; }

        public IValidator<TEntity> Tag(string tag)
        {
            if (!tags.Contains(tag))
                tags.Add(tag);
            return this;
        }

        public IValidator<TEntity> Message(string format, params object[] args)
        {
            messages.Add(item => string.Format(format, args));
            return this;
        }

        public IValidator<TEntity> Message(string format, params Expression<Func<TEntity, object>>[] args)
        {
            var members = args.Select(p => p.Compile()).ToArray();
            messages.Add(item => string.Format(format, members.Select(p => p(item)).ToArray()));
            return this;
        }

        public IValidator<TEntity> MessageClear()
        {
            messages.Clear();
            return this;
        }

        public string[] GetErrorMessage(TEntity item)
        {
            if (IsValid != false)
                return new string[0];
            return messages.Select(p => p(item)).ToArray();
        }

        public bool Eval(TEntity item, params string[] tags)
        {
            IsValid = null;

            // Con tags solo se evalúan las reglas 'Always' y las que tengan alguno de ellos
            if (tags != null && tags.Length > 0 && !this.tags.Contains(Tagging.AlwaysTag) && !this.tags.Intersect(tags).Any())
                return true;

            // Sin evaluar si no se cumple la condición o alguna validación de la que depende no es válida
            if (!conditions.All(p => p(item)) || !dependencies.All(p => p.Eval(item, tags)))
                return true;

            IsValid = rule(item);
            return IsValid.Value;
        }

        public IValidator<TEntity> When(Expression<Func<TEntity, bool>> @when)
        {
            conditions.Add(@when.Compile());
            return this;
        }

        public IValidator<TEntity> When(IValidator<TEntity> dependency)
        {
            dependencies.Add(dependency);
            return this;
        }
    }
}
