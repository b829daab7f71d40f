/*
 * Declares the checks for a Preinscripciones_webDTO that run on every validation. Most string
 * fields go through the static Validar helper, and the fee code goes through ValidarDecimal. The
 * others use the library's required rule. The document field must pass an identity-document check,
 * and the email field must pass an email check.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.Validations;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.CustomValidators;
using QuabeRia.GenericValidation.Validators;
using System;
using System.Linq.Expressions;

namespace GeSportModel.Application.Validations
{
    public class PreinscripcionesValidation : Validation<Preinscripciones_webDTO>
    {
        public PreinscripcionesValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);

            //aqui ponemos las tags que se aplican siempre que se valide
            Tagging.Always(Utility.IsRequired(Member(p => p.ID)));

            // The value passes if either document validator accepts it. The message is the literal
            // field name placed in front of the localized text, so the field name itself is not
            // translated.
            Tagging.Always(IsValid(p => DocumentosIdentidadValidator.valida_NIFCIFNIE(p.DNI) || DocumentosExtranjerosValidator.IsValidContribPT(p.DNI))
                  .Message("DNI" + ValidationResources.Messages.EsNIFCIFNIE, p => p.DNI));

            // This rule and the similar ones below fail when the string is null or empty. A value
            // made only of spaces still passes, because Validar does not trim.
            Tagging.Always(IsValid(p => Validar(p.APELLIDOS))
                .Message("APELLIDOS" + ValidationResources.Messages.IsRequired, p => p.APELLIDOS));

            Tagging.Always(IsValid(p => Validar(p.DIRECCION))
               .Message("DIRECCION" + ValidationResources.Messages.IsRequired, p => p.DIRECCION));

            Tagging.Always(IsValid(p => Validar(p.POBLACION))
               .Message("POBLACION" + ValidationResources.Messages.IsRequired, p => p.POBLACION));

            Tagging.Always(Utility.IsRequired(Member(p => p.TELEFONO1)));

            Tagging.Always(Utility.IsRequired(Member(p => p.TELEFONO2)));

            // EMAILValidator.validarEmail decides whether the value passes. The failure uses the
            // localized email message with no field-name prefix.
            Tagging.Always(IsValid(x => EMAILValidator.validarEmail(x.EMAIL))
                    .Message(ValidationResources.Messages.EsEmailValido, x => x.EMAIL));

            Tagging.Always(IsValid(p => Validar(p.SEXO))
                .Message("SEXO" + ValidationResources.Messages.IsRequired, p => p.SEXO));

            // The fee code must be present and must not be zero; see ValidarDecimal.
            Tagging.Always(IsValid(p => ValidarDecimal(p.CODCUOTA))
                .Message("CODCUOTA" + ValidationResources.Messages.IsRequired, p => p.CODCUOTA));

             Tagging.Always(Utility.IsRequired(Member(p => p.FECNACIM)));

            Tagging.Always(IsValid(p => Validar(p.NUMERO))
                .Message("NUMERO" + ValidationResources.Messages.IsRequired, p => p.NUMERO));

            Tagging.Always(Utility.IsRequired(Member(p => p.NUMERO)));

            Tagging.Always(IsValid(p => Validar(p.PISO))
                .Message("PISO" + ValidationResources.Messages.IsRequired, p => p.PISO));

            Tagging.Always(IsValid(p => Validar(p.CODPOSTAL))
                .Message("CODPOSTAL" + ValidationResources.Messages.IsRequired, p => p.CODPOSTAL));

            Tagging.Always(IsValid(p => Validar(p.CODPOSTAL))
                .Message("CODPOSTAL" + ValidationResources.Messages.IsRequired, p => p.CODPOSTAL));

            Tagging.Always(Utility.IsRequired(Member(p => p.FECHA_PREINSCRIPCION)));

            Tagging.Always(Utility.IsRequired(Member(p => p.FECAPLICACION)));
            
            Tagging.Always(IsValid(p => Validar(p.PUBLICIDAD))
                .Message("PUBLICIDAD" + ValidationResources.Messages.IsRequired, p => p.PUBLICIDAD ));

            Tagging.Always(IsValid(p => Validar(p.CLAVEPAIS))
                .Message("CLAVEPAIS" + ValidationResources.Messages.IsRequired, p => p.CLAVEPAIS));

            Tagging.Always(Utility.IsRequired(Member(p => p.CUENTA)));

            Tagging.Always(IsValid(p => Validar(p.TITULAR))
                .Message("TITULAR" + ValidationResources.Messages.IsRequired, p => p.TITULAR));

            Tagging.Always(IsValid(p => Validar(p.DNI_TITULAR))
                .Message("DNI_TITULAR" + ValidationResources.Messages.IsRequired, p => p.DNI_TITULAR));

            Tagging.Always(IsValid(p => Validar(p.NOMBRE))
                .Message("NOMBRE" + ValidationResources.Messages.IsRequired, p => p.NOMBRE));

        }


        /// <summary>
        /// Returns true only for a non-null, non-empty string, for example "A" gives true, while ""
        /// and null give false.
        /// </summary>
        public static bool Validar(String p)
        {
            if (string.IsNullOrEmpty(p))
            {
                return false;
            }
            return true;
        }

        /// <summary>
        /// Formats the value with Convert.ToString, which turns a null decimal? into an empty
        /// string. Null and a value that prints as "0" fail. A scaled zero such as 0.00m prints as
        /// "0.00" and therefore passes.
        /// </summary>
        public static bool ValidarDecimal(decimal? p)
        {
            var r = Convert.ToString(p);
            if (r == null || r == "" || r == "0")
            {
                return false;
            }
            return true;
        }
    }
}
