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
            Messages = new List<string>();
        }

        public bool IsValid { get { return Messages.Count == 0; } }

        public List<string> Messages { get; private set; }
    }
}
