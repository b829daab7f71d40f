namespace QuabeRia.GenericValidation.CustomValidators
{
    public class EMAILValidator
    {
        /// <summary>
        /// TRUE si el texto es una dirección de correo válida.
        /// </summary>
        public static bool validarEmail(string email)
        {
            return RegexUtilities.IsValidEmail(email);
        }
    }
}
