using System.Text.RegularExpressions;

namespace QuabeRia.GenericValidation.CustomValidators
{
    /// <summary>
    /// Documentos de identidad extranjeros.
    /// </summary>
    public class DocumentosExtranjerosValidator
    {
        /// <summary>
        /// TRUE si es un número de contribuyente portugués (NIF): 9 cifras, la última de control módulo 11.
        /// </summary>
        public static bool IsValidContribPT(string numero)
        {
            numero = (numero ?? "").Trim();
            if (!Regex.IsMatch(numero, "^[0-9]{9}$"))
                return false;
            int suma = 0;
            for (int i = 0; i < 8; i++)
                suma += (numero[i] - '0') * (9 - i);
            int resto = suma % 11;
            int control = resto < 2 ? 0 : 11 - resto;
            return numero[8] - '0' == control;
        }
    }
}
