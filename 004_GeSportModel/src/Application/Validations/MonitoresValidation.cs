/*
 * Declares the checks for a MonitoresDTO. The constructor sets up resource-backed display names
 * and messages, then registers required-field rules that run on every validation. Those rules
 * cover the installation code, the monitor code and the name.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.Validations;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.CustomValidators;
using QuabeRia.GenericValidation.Validators;
using System.Linq.Expressions;

namespace GeSportModel.Application.Validations
{
    public class MonitoresValidation : Validation<MonitoresDTO>
    {
        public MonitoresValidation()
        {
            // Member display names and failure texts are resolved through these resource managers.
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);
            //aqui ponemos las tags que se aplican siempre que se valide
            Tagging.Always(Utility.IsRequired(Member(p => p.CODINSTALACION)));
            Tagging.Always(Utility.IsRequired(Member(p => p.CODMONITOR)));
            Tagging.Always(Utility.IsRequired(Member(p => p.CODINSTALACION)));
            Tagging.Always(Utility.IsRequired(Member(p => p.NOMBRE)));
        }
    }
}
