/*
 * Checks an IBAN with the ISO 13616 mod-97 test: uppercase it, drop spaces, move the first four
 * characters to the end, turn letters into numbers, and accept only a remainder of 1.
 */
using System;
using System.Text.RegularExpressions;
using QuabeRia.GenericValidation;

namespace QuabeRia.GenericValidation.CustomValidators
{
    public class IBANValidator
    {
        public static bool ValidarIBAN(string IBAN)
        {
            IBAN = IBAN == null ? null : IBAN.ToUpper();
            if (String.IsNullOrEmpty(IBAN))
                return false;
            else if (Regex.IsMatch(IBAN, "^[A-Z0-9 ]+$"))
            {
                IBAN = IBAN.Replace(" ", String.Empty);
                // Fewer than four characters would make the Substring calls below throw.
                if (IBAN.Length < 4)
                    return false;
                // Rotates the first four characters to the end, e.g. "AB12CD" becomes "CDAB12".
                string Banco = IBAN.Substring(4, IBAN.Length - 4) + IBAN.Substring(0, 4);
                int Asc = 0;
                int TamanoValorIBAN = Banco.Length;
                string Valor = "";

                for (int x = 0; x < TamanoValorIBAN; x++)
                {
                    // Letters map to 10–35 because 'A' is code 65, so 'A' gives 10 and 'Z' gives
                    // 35.
                    if (Char.IsLetter(Banco[x]) == true)
                        Asc = Convert.ToInt32(Banco[x]) - 55;
                    else
                        Asc = int.Parse(Banco[x].ToString());
                    Valor = Valor + Asc;
                }
                int Modulo = int.Parse(Valor.Substring(0, 1));
                int TamanoNumero = Valor.Length;
                // Folding in one digit at a time keeps Modulo below 97 between steps, so any
                // length fits in an int.
                for (int x = 1; x < TamanoNumero; x++)
                {
                    int Concatenar = int.Parse(Valor.Substring(x, 1));
                    Modulo = Modulo * 10;
                    Modulo = Modulo + Concatenar;
                    Modulo = Modulo % 97;
                }
                if (Modulo == 1)
                    return true;
                return false;
            }
            else
                return false;
        }
    }
}
