using System;
using System.Linq.Expressions;
using System.Resources;

namespace QuabeRia.GenericValidation
{
    public interface IValidation<T> : IValidation
        where T : class
    {
        /// <summary>
        /// Añadir una validación para una entidad del tipo. La lambda proporciona TRUE si la entidad es válida o FALSE si no lo es.
        /// </summary>
        /// <param name="expression">Expresión lambda</param>
        IValidator<T> IsValid(Expression<Func<T, bool>> expression);

        /// <summary>
        /// Expresión para validar las reglas de un miembro de la entidad.
        /// </summary>
        /// <typeparam name="U">Tipo del miembro de la entidad</typeparam>
        /// <param name="expression">Expresión lambda del miembro a validar</param>
        /// <returns>Expresión donde queda registrada la validación.</returns>
        ValidationMember<T, U> Member<U>(
            Expression<Func<T, U>> expression
        );


    }
}
