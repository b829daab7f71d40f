using System;
using System.Linq.Expressions;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Interface base para cualquier validador.
    /// </summary>
    /// <typeparam name="TEntity">Tipo de la entidad donde se va a validar.</typeparam>
    public interface IValidator<TEntity>
        where TEntity : class
    {

        /// <summary>
        /// Establecer o recuperar el resultado de la evaluación de la validación.
        /// </summary>
        bool? IsValid { get; set;}

        /// <summary>
        /// Obtener la validación de la que depende este validador.
        /// </summary>
        IValidation Validation { get;set;}

        /// <summary>
        /// Añadir un tag al validador para poder clasificar una validación.
        /// </summary>
        /// <param name="tag">Tag a añadir</param>
        IValidator<TEntity> Tag(string tag);

        /// <summary>
        /// Añadir parámetros a la plantilla del mensaje
        /// </summary>
        /// <param name="args">Valores a añadir en la plantilla del mensaje</param>
        IValidator<TEntity> Message(string format, params object[] args);
        IValidator<TEntity> Message(string format, params Expression<Func<TEntity, object>>[] args);
        /// Eliminar el mensaje de error
        IValidator<TEntity> MessageClear();
        
        /// <summary>
        /// Obtener el mensaje de error evaluado por la validación.
        /// Nota: Hay que invocar a Eval para conocer el mensaje.
        /// </summary>
        /// <param name="item"></param>
        /// <returns></returns>
        string[] GetErrorMessage(TEntity item);

        /// <summary>
        /// Evaluar la validación y las validaciones de las que depende
        /// </summary>
        /// <param name="item">El objeto a evaluar</param>
        /// <param name="tags">Lista de tags a los que se aplicará la validación: si la lista es vacía se ejecutan todas las validaciones.</param>
        bool Eval(TEntity item, params string[] tags);

        /// <summary>
        /// Expresión para validar el contenido de la propiedad.
        /// </summary>
        /// <param name="when">Predicado que valida un objeto de TEntity</param>
        /// <returns>Lambda expression a invocar.</returns>
        IValidator<TEntity> When(System.Linq.Expressions.Expression<Func<TEntity, bool>> @when);

        /// <summary>
        /// Añadir la validación de la que depende esta
        /// </summary>
        /// <param name="dependency">Validación de la que depende</param>
        IValidator<TEntity> When(IValidator<TEntity> dependency);
    }
}
