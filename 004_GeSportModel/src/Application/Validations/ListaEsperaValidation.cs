/*
 * Defines the rule set checked on a ListaEsperaDTO2 waiting-list entry. The constructor first
 * points member names and messages at the ValidationResources tables, then registers each rule
 * with Tagging.Always. The rules require the installation code, waiting-list code and first phone,
 * bound the name, surname and town lengths, and test the DNI.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysListaEsperaServices;
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;
using QuabeRia.GenericValidation.CustomValidators;

namespace GeSportModel.Application.Validations
{
    internal class ListaEsperaValidation : Validation<ListaEsperaDTO2>
    {
        public ListaEsperaValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);

            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.CODINSTALACION)));
            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.CODIGOESPERA)));
            Tagging.Always(Validators.Utility.IsLengthBetween(Member(p => p.NOMBRE), 1, 15));
            Tagging.Always(Validators.Utility.IsLengthBetween(Member(p => p.APELLIDOS), 1, 30));
            // The DNI passes if either validarNIF or IsValidContribPT accepts it; a failure
            // reports the EsNIFCIFNIE message against DNI.
            Tagging.Always(IsValid(p => DocumentosIdentidadValidator.validarNIF(p.DNI)
                                        || DocumentosExtranjerosValidator.IsValidContribPT(p.DNI)
                                        ).Message(ValidationResources.Messages.EsNIFCIFNIE, p => p.DNI));
            Tagging.Always(Validators.Utility.IsLengthBetween(Member(p => p.POBLACION), 0, 40));
            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.TELEFONO1)));
        }
    }
}
