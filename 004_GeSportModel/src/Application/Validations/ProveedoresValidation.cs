/*
 * Sets up validation for a ProveedoresDTO by wiring resource-backed display names and messages.
 * This constructor registers no rules of its own, so any checks come from elsewhere.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.Validations;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.CustomValidators;
using QuabeRia.GenericValidation.Validators;
using System.Linq.Expressions;

namespace GeSportModel.Application.Validations
{
    public class ProveedoresValidation : Validation<ProveedoresDTO>
    {
        public ProveedoresValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);
        }
    }
}
