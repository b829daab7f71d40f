/*
 * Validates a RetiradasefectivoDTO cash withdrawal with a DNI document check plus presence checks
 * on CONCEPTO, NOMBRE and IMPORTE. Each failure message is built from a field label and a
 * localized resource string. The Validar and ValidarDecimal helpers repeat the logic of
 * PreinscripcionesFamiliaresValidation.
 */
using GeSportModel.Application.SQLResults;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.CustomValidators;
using System;

namespace GeSportModel.Application.Validations
{
    public class RetiradasEfectivoValidation : Validation<RetiradasefectivoDTO>
    {
        public RetiradasEfectivoValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);

            Tagging.Always(IsValid(p => DocumentosIdentidadValidator.valida_NIFCIFNIE(p.DNI) || 
                                         DocumentosExtranjerosValidator.IsValidContribPT(p.DNI)).Message("DNI" + ValidationResources.Messages.EsNIFCIFNIE, p => p.DNI));

            Tagging.Always(IsValid(p=> Validar(p.CONCEPTO)).Message("CONCEPTO" + ValidationResources.Messages.IsRequired, p => p.CONCEPTO));

            // ValidarDecimal treats a null or zero IMPORTE as missing, so a withdrawal of 0 fails.
            Tagging.Always(IsValid(p => ValidarDecimal(p.IMPORTE)).Message("IMPORTE" + ValidationResources.Messages.IsRequired, p => p.IMPORTE));

            Tagging.Always(IsValid(p=> Validar(p.NOMBRE)).Message("NOMBRE" + ValidationResources.Messages.IsRequired, p => p.NOMBRE));
        }

        /// <summary>
        /// Null and "" fail; whitespace such as " " passes.
        /// </summary>
        public static bool Validar(string p)
        {

            if (string.IsNullOrEmpty(p))
            {
                return false;
            }
            else 
            {
            return true;
            }
        }

        /// <summary>
        /// A null amount converts to "" and zero converts to "0", and both are rejected.
        /// </summary>
        public static bool ValidarDecimal(decimal? p)
        {

            if (Convert.ToString(p) == "" || Convert.ToString(p) == null || Convert.ToString(p) == "0")
            {
                return false;
            }
            else
            {
                return true;
            }
        }

    }
}
