using System.Collections.Generic;

namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Resultado de una validación: si el objeto es válido y los mensajes de error.
    /// </summary>
    public class ValidationResult
    {
        public ValidationResult()
        {
            IsValid = true;
            Messages = new List<string>();
        }

        /// <summary>
        /// FALSE si alguna regla evaluada no se cumple (aunque no tenga mensaje).
        /// </summary>
        public bool IsValid { get; internal set; }

        public List<string> Messages { get; private set; }
    }
}
