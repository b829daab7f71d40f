using System.Text.RegularExpressions;

namespace QuabeRia.GenericValidation.CustomValidators
{
    /// <summary>
    /// Documentos de identidad españoles: NIF, NIE y CIF con su carácter de control.
    /// </summary>
    public class DocumentosIdentidadValidator
    {
        private const string LetrasNIF = "TRWAGMYFPDXBNJZSQVHLCKE";
        private const string LetrasCIF = "JABCDEFGHI";

        /// <summary>
        /// TRUE si el documento es un NIF, un CIF o un NIE válido.
        /// </summary>
        public static bool valida_NIFCIFNIE(string documento)
        {
            return validarNIF(documento) || validarCIF(Normalizar(documento));
        }

        /// <summary>
        /// TRUE si el documento es el NIF de una persona: DNI (8 cifras y letra) o NIE (X, Y o Z, 7 cifras y letra).
        /// </summary>
        public static bool validarNIF(string documento)
        {
            documento = Normalizar(documento);
            if (Regex.IsMatch(documento, "^[XYZ][0-9]{7}[A-Z]$"))
                documento = "XYZ".IndexOf(documento[0]) + documento.Substring(1);
            if (!Regex.IsMatch(documento, "^[0-9]{8}[A-Z]$"))
                return false;
            return LetrasNIF[int.Parse(documento.Substring(0, 8)) % 23] == documento[8];
        }

        // CIF: letra de organización, 7 cifras y control (cifra o letra)
        private static bool validarCIF(string documento)
        {
            if (!Regex.IsMatch(documento, "^[ABCDEFGHJNPQRSUVW][0-9]{7}[0-9A-J]$"))
                return false;
            int suma = 0;
            for (int i = 1; i <= 7; i++)
            {
                int cifra = documento[i] - '0';
                if (i % 2 == 1)
                    cifra = (cifra * 2) / 10 + (cifra * 2) % 10;
                suma += cifra;
            }
            int control = (10 - suma % 10) % 10;
            return documento[8] == (char)('0' + control) || documento[8] == LetrasCIF[control];
        }

        private static string Normalizar(string documento)
        {
            return (documento ?? "").Trim().ToUpper().Replace("-", "").Replace(" ", "");
        }
    }
}
