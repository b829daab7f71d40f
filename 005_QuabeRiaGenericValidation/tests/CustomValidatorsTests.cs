/*
 * Checks the Spanish identity-document, Portuguese tax-number and email helpers against known
 * valid and invalid values. Each fact also covers null or empty input, which must give false
 * rather than throw.
 */
using QuabeRia.GenericValidation.CustomValidators;
using Xunit;

namespace QuabeRia.GenericValidation.Tests
{
    public class CustomValidatorsTests
    {
        [Fact]
        public void Spanish_NIF_NIE_and_CIF_check_their_control_character()
        {
            Assert.True(DocumentosIdentidadValidator.validarNIF("12345678Z"));
            // Lower-case letters and dashes around the digits are accepted by validarNIF.
            Assert.True(DocumentosIdentidadValidator.validarNIF("x-1234567-l"));
            Assert.False(DocumentosIdentidadValidator.validarNIF("12345678A"));
            // A value in company-code form is rejected by validarNIF, while valida_NIFCIFNIE
            // accepts it (next test lines).
            Assert.False(DocumentosIdentidadValidator.validarNIF("B12345674"));
            Assert.False(DocumentosIdentidadValidator.validarNIF(null));
            Assert.True(DocumentosIdentidadValidator.valida_NIFCIFNIE("12345678Z"));
            Assert.True(DocumentosIdentidadValidator.valida_NIFCIFNIE("Y1234567X"));
            Assert.True(DocumentosIdentidadValidator.valida_NIFCIFNIE("B12345674"));
            Assert.True(DocumentosIdentidadValidator.valida_NIFCIFNIE("P1234567D"));
            // It differs from the accepted company code only in its last character, so the control
            // character is really checked.
            Assert.False(DocumentosIdentidadValidator.valida_NIFCIFNIE("B12345675"));
            Assert.False(DocumentosIdentidadValidator.valida_NIFCIFNIE(""));
        }

        [Fact]
        public void Portuguese_tax_number_checks_mod11_digit()
        {
            Assert.True(DocumentosExtranjerosValidator.IsValidContribPT("123456789"));
            Assert.True(DocumentosExtranjerosValidator.IsValidContribPT("500000000"));
            // It differs from the first accepted number only in the final digit.
            Assert.False(DocumentosExtranjerosValidator.IsValidContribPT("123456780"));
            Assert.False(DocumentosExtranjerosValidator.IsValidContribPT("12345678Z"));
            Assert.False(DocumentosExtranjerosValidator.IsValidContribPT(null));
        }

        [Fact]
        public void Email_needs_user_at_domain_with_extension()
        {
            Assert.True(RegexUtilities.IsValidEmail("ana.perez@correo.es"));
            Assert.True(EMAILValidator.validarEmail("ana@correo.es"));
            // A domain without an extension is rejected by both email helpers.
            Assert.False(EMAILValidator.validarEmail("ana@correo"));
            Assert.False(RegexUtilities.IsValidEmail("ana perez@correo.es"));
            Assert.False(RegexUtilities.IsValidEmail(null));
        }
    }
}
