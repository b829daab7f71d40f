namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Valida un objeto con la validación de su tipo obtenida del Factory.
    /// </summary>
    public class ValidationManager : IValidationManager
    {
        /// <param name="factory">Factory de validaciones (Unity lo inyecta en el constructor)</param>
        public ValidationManager(IValidationFactory factory)
        {
            Factory = factory;
        }

        public IValidationFactory Factory { get; set; }

        public ValidationResult Validate(object item, params string[] tags)
        {
            return Factory.Resolve(item.GetType()).Validate(item, tags);
        }
    }
}
