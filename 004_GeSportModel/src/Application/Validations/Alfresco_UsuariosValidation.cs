/*
 * Registers Alfresco_usuariosDTO rules in the constructor, and every rule is tagged Always. The
 * rules cover presence checks, a length range on PASSWORD and a custom identity-document check on
 * DNI. As in the other validations, the member and message resources are set before any rule.
 */
using System;
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;

namespace GeSportModel.Application.Validations
{
    public class Alfresco_UsuariosValidation : Validation<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO>
    {
        public Alfresco_UsuariosValidation()
        {
            this.LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            this.LocalizeMessages(ValidationResources.Messages.ResourceManager);

            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO, Nullable<decimal>>(this.Member(p => p.CODINSTALACION)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO, string>(this.Member(p => p.EMAIL)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO, string>(this.Member(p => p.DNI)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO, string>(this.Member(p => p.USUARIO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO, string>(this.Member(p => p.CODPRODUCTOR)));
            // PASSWORD is checked only for length, and the bounds 8 and 28 go to IsLengthBetween
            // as given.
            Tagging.Always(Validators.Utility.IsLengthBetween<GeSportModel.Application.SQLResults.Alfresco_usuariosDTO>(this.Member(p => p.PASSWORD), 8, 28));
            // DNI passes if either document check returns true; because of the ||,
            // IsValidContribPT runs only when valida_NIFCIFNIE returns false. The failure message
            // comes from the EsNIFCIFNIE resource and is tied to DNI.
            Tagging.Always(this.IsValid(p => QuabeRia.GenericValidation.CustomValidators.DocumentosIdentidadValidator.valida_NIFCIFNIE(p.DNI) || QuabeRia.GenericValidation.CustomValidators.DocumentosExtranjerosValidator.IsValidContribPT(p.DNI)).Message(ValidationResources.Messages.EsNIFCIFNIE, p => p.DNI));
        }
    }
}
