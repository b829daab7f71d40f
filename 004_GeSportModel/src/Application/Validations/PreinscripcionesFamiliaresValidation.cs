/*
 * Validates a Preinscripciones_familiaresDTO by registering one rule per field. DNI must pass a
 * document check, the text fields must be non-empty through Validar, CODCUOTA must be non-zero
 * through ValidarDecimal, and FECNACIM uses the library's IsRequired. Custom messages prefix a
 * field label to the localized resource text.
 */
using GeSportModel.Application.SQLResults;
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;
using QuabeRia.GenericValidation.CustomValidators;
using System;

namespace GeSportModel.Application.Validations
{
    public class PreinscripcionesFamiliaresValidation : Validation<Preinscripciones_familiaresDTO>
    {
        public PreinscripcionesFamiliaresValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);

            // Uses valida_NIFCIFNIE here, a different entry point from the validarNIF used by the
            // waiting-list rules.
            Tagging.Always(IsValid(p => DocumentosIdentidadValidator.valida_NIFCIFNIE(p.DNI) ||
                                        DocumentosExtranjerosValidator.IsValidContribPT(p.DNI)
                                       ).Message( "DNI" + ValidationResources.Messages.EsNIFCIFNIE, 
                                                  p => p.DNI));

            Tagging.Always(IsValid(p=> Validar(p.APELLIDOS)).Message( "APELLIDOS" + ValidationResources.Messages.IsRequired, p => p.APELLIDOS));

            Tagging.Always(IsValid(p => Validar(p.SEXO)).Message( "SEXO" + ValidationResources.Messages.IsRequired, p => p.SEXO));

            Tagging.Always(IsValid(p => ValidarDecimal(p.CODCUOTA)).Message( "CODIGO CUOTA"+ ValidationResources.Messages.IsRequired, p => p.CODCUOTA));

            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.FECNACIM)));

            Tagging.Always(IsValid(p=> Validar(p.NOMBRE)).Message("NOMBRE" + ValidationResources.Messages.IsRequired, p => p.NOMBRE));
        }

        /// <summary>
        /// Returns false only for null or ""; a whitespace-only value such as " " is accepted.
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
        /// Convert.ToString yields "" for a null decimal? and "0" for zero, so both count as a
        /// missing quota code.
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
