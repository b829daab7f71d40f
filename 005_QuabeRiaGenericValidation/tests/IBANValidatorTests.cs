/*
 * Checks ValidarIBAN on a known IBAN, on the same IBAN with one check digit changed, and on short,
 * dash-separated and null input.
 */
using QuabeRia.GenericValidation.CustomValidators;
using Xunit;

namespace QuabeRia.GenericValidation.Tests
{
    public class IBANValidatorTests
    {
        [Fact]
        public void ValidarIBAN_checks_the_mod97_digits()
        {
            Assert.True(IBANValidator.ValidarIBAN("ES91 2100 0418 4502 0005 1332"));
            Assert.False(IBANValidator.ValidarIBAN("ES92 2100 0418 4502 0005 1332"));
            Assert.False(IBANValidator.ValidarIBAN("ES9"));
            // Spaces between groups are accepted, but dashes are not.
            Assert.False(IBANValidator.ValidarIBAN("ES91-2100-0418-4502-0005-1332"));
            Assert.False(IBANValidator.ValidarIBAN(null));
        }
    }
}
