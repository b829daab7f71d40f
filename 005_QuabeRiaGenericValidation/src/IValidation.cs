using System;
using System.Linq.Expressions;
using System.Resources;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Interface base de las reglas de validación
    /// </summary>
    public interface IValidation
    {
        /// <summary>
        /// Heredar esta regla de otra regla.
        /// </summary>
        /// <typeparam name="TBase">Tipo base desde el cuál extender.</typeparam>
        /// <param name="factory">Factory necesario para invocar a Resolve</param>
        void Inherit<TBase>(IValidationFactory factory)
            where TBase : class;

        /// <summary>
        /// Ejecutar la validación para el objeto.
        /// </summary>
        /// <param name="item">El objeto a validar</param>
        /// <param name="tags">Solo ejecutar aquellas validaciones que tengan alguno de los tags.</param>
        /// <returns>Resultado de la validación</returns>
        ValidationResult Validate(object item, params string[] tags);

        /// <summary>
        /// Localizar con un ResourceManager los nombres de los miembros.
        /// </summary>
        /// <param name="resourceManager"></param>
        void LocalizeMembers(ResourceManager resourceManager);

        /// <summary>
        /// Localizar con un ResourceManager los mensajes de error.
        /// </summary>
        /// <param name="resourceManager"></param>
        void LocalizeMessages(ResourceManager resourceManager);
        
        /// <summary>
        /// Obtiene el nombre localizado de una clave a partir del diccionario interno
        /// </summary>
        /// <param name="templateKey">clave del diccionario interno</param>
        string LocalizeMessage(string templateKey);
        
        /// <summary>
        /// Localiza el nombre de un miembro a partir de una clave con el formato 'Nombre.Miembro.Localizar.x' 
        /// si no existe la clave, se queda tal cual el parámetro de entrada.
        /// </summary>
        /// <param name="memberNameKey">Nombre del miembro en formato 'Nombre.Miembro.Localizar.x'</param>
        /// <returns>Nombre del miembro a partir de la tabla de recursos o el mismo si no existe.</returns>
        string LocalizeMember(string memberNameKey);

        /// <summary>
        /// Añadir una regla de validación a la validación.
        /// </summary>
        /// <typeparam name="T">El tipo de la regla o validación</typeparam>
        /// <param name="rule">La regla a añadir</param>
        void Register<T>(IValidator<T> rule) where T : class;
    }

    /// <summary>
    /// Factory de validaciones.
    /// </summary>
    public interface IValidationFactory
    {
        /// <summary>
        /// Obtener la regla de la validación.
        /// </summary>
        /// <typeparam name="T">Tipo sobre el que aplicar la regla.</typeparam>
        /// <returns>El objeto IValidation que permite registrar reglas de validación.</returns>
        IValidation Resolve<T>();

        /// <summary>
        /// Obtener la regla de la validación.
        /// </summary>
        /// <param name="itemType">Tipo del objeto a validar</param>
        /// <returns>El objeto IValidation que permite registrar reglas de validación para ese tipo.</returns>
        IValidation Resolve(Type itemType);
    }
}
