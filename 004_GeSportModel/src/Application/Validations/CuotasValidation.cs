/*
 * Declares the checks for a Cuotas2DTO. The constructor first points the validator at resource
 * managers for field display names and messages. It then registers four required-field rules that
 * run on every validation, whatever operation is tagged.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices;
using GeSportModel.Application.Validations;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.Validators;


namespace GeSportModel.Application.Validations
{
    public class CuotasValidation : Validation<Cuotas2DTO>
    {
        public CuotasValidation()
        {
            // Field names and message texts for this validator are looked up through these two
            // resource managers, so failures read in the localized wording.
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);
            //aqui ponemos las tags que se aplican siempre que se valide

            Tagging.Always(Utility.IsRequired(Member(p => p.CODCUOTA)));
            Tagging.Always(Utility.IsRequired(Member(p => p.DESCRIPCION)));
            Tagging.Always(Utility.IsRequired(Member(p => p.IMPORTE)));
            Tagging.Always(Utility.IsRequired(Member(p => p.IMPORTE_REMESA)));
        }
    }
}
