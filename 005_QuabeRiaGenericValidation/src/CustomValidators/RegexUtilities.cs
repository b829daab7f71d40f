using System.Text.RegularExpressions;

namespace QuabeRia.GenericValidation.CustomValidators
{
    public class RegexUtilities
    {
        /// <summary>
        /// TRUE si el texto tiene formato de dirección de correo: usuario@dominio.ext, sin espacios.
        /// </summary>
        public static bool IsValidEmail(string email)
        {
            if (string.IsNullOrWhiteSpace(email))
                return false;
            return Regex.IsMatch(email, @"^[^@\s]+@[^@\s]+\.[^@\s]+$", RegexOptions.IgnoreCase);
        }
    }
}
