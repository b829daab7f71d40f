/*
 * Declares the checks for a UsuariosDTO. Rules that run on every validation require the
 * installation code, the access field, the document, the user name and the worker code. A password
 * length rule is added only for inserts.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.Validations;
using QuabeRia.GenericValidation;
using QuabeRia.GenericValidation.Validators;


namespace GeSportModel.Application.Validations
{
    public class UsuariosValidation : Validation<UsuariosDTO>
    {
        public UsuariosValidation()
        {
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);
            Tagging.Always(Utility.IsRequired(Member(p => p.CODINSTALACION)));
            Tagging.Always(Utility.IsRequired(Member(p => p.ACCESO)));
            Tagging.Always(Utility.IsRequired(Member(p => p.DNI)));
            Tagging.Always(Utility.IsRequired(Member(p => p.USUARIO)));
            Tagging.Always(Utility.IsRequired(Member(p => p.CODIGO_TRABAJADOR)));
            // Because this rule is tagged OnInsert rather than Always, it is applied only when an
            // insert is validated. Updates are not held to the 8 to 11 character range.
            Tagging.OnInsert(Utility.IsLengthBetween(Member(p => p.PASSWORD), 8, 11));
        } 
    }
}
