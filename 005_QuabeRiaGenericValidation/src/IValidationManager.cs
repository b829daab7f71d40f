/*
 * Pairs a settable validation factory with validating an item, filtered by tags.
 */
namespace QuabeRia.GenericValidation
{
    public interface IValidationManager
    {
        IValidationFactory Factory { get; set; }
        ValidationResult Validate(object item, params string[] tags);
    }
}
