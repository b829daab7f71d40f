/*
 * Registers CursosDTO rules in the constructor, and every rule is tagged Always. The rules are
 * presence checks on CODINSTALACION, CODCURSO, DESCRIPCION and four Nullable<decimal> members,
 * plus one cross-field rule that compares FECINICIO with FECFIN. Member names and messages are
 * localized from resources before the rules are added.
 */
using System;
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;

namespace GeSportModel.Application.Validations
{
    public class CursosValidation : Validation<GeSportModel.Application.SQLResults.CursosDTO>
    {
        public CursosValidation()
        {
            this.LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            this.LocalizeMessages(ValidationResources.Messages.ResourceManager);

            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, decimal>(this.Member(p => p.CODINSTALACION)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, string>(this.Member(p => p.CODCURSO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, string>(this.Member(p => p.DESCRIPCION)));
            // For these four members the type argument is Nullable<decimal>, which matches how
            // they are declared on the DTO.
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, Nullable<decimal>>(this.Member(p => p.CODEMPRESA)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, Nullable<decimal>>(this.Member(p => p.FORMAPAGO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, Nullable<decimal>>(this.Member(p => p.CPTOABONADO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.CursosDTO, Nullable<decimal>>(this.Member(p => p.CPTOCURSILLISTA)));

            // The rule holds when FECINICIO is not later than FECFIN, so equal dates pass. Its
            // message is a literal string, not a resource entry, and is passed with 0 as the
            // second argument.
            Tagging.Always(this.IsValid(p => p.FECINICIO <= p.FECFIN).Message("Revise las fechas", 0));
        }
    }
}
