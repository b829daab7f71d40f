using System;
using System.Collections.Generic;
using System.Linq.Expressions;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Miembro de una entidad sobre el que se registran reglas: la validación propietaria, la expresión y el nombre del miembro.
    /// </summary>
    /// <typeparam name="T">Tipo de la entidad</typeparam>
    /// <typeparam name="U">Tipo del miembro</typeparam>
    public class ValidationMember<T, U>
        where T : class
    {
        public ValidationMember(IValidation<T> validation, Expression<Func<T, U>> expression)
        {
            Validation = validation;
            Expression = expression;

            // Nombre del miembro con el formato 'Miembro.SubMiembro' (clave para localizarlo)
            var names = new List<string>();
            var body = expression.Body;
            while (body is UnaryExpression)
                body = ((UnaryExpression)body).Operand;
            while (body is MemberExpression)
            {
                names.Insert(0, ((MemberExpression)body).Member.Name);
                body = ((MemberExpression)body).Expression;
            }
            Name = string.Join(".", names);
        }

        /// <summary>
        /// Validación donde se registran las reglas del miembro.
        /// </summary>
        public IValidation<T> Validation { get; private set; }

        /// <summary>
        /// Expresión lambda del miembro.
        /// </summary>
        public Expression<Func<T, U>> Expression { get; private set; }

        /// <summary>
        /// Nombre del miembro.
        /// </summary>
        public string Name { get; private set; }
    }
}
