/*
 * Builds the rule set for AbonadosDTO records entirely in the constructor, so each new
 * AbonadosValidation instance registers the same rules. The constructor first hands two resource
 * managers to the base class, then registers two groups of rules through Tagging: presence checks
 * wrapped only in Tagging.Always, and length checks wrapped in both Tagging.OnInsert and
 * Tagging.OnUpdate. Each rule names its member through this.Member with a lambda, so renaming a
 * DTO property breaks compilation here instead of silently dropping the check.
 */
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;

namespace GeSportModel.Application.Validations
{
    /// <summary>
    /// Declared internal, so only code in this assembly can create it directly.
    /// </summary>
    internal class AbonadosValidation : Validation<GeSportModel.Application.SQLResults.AbonadosDTO>
    {
        public AbonadosValidation()
        {
            // Both localization calls run before any rule is registered: the DisplayName resource
            // manager goes to LocalizeMembers and the Messages resource manager goes to
            // LocalizeMessages.
            this.LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            this.LocalizeMessages(ValidationResources.Messages.ResourceManager);

            // The second type argument of IsRequired must match the member's declared type, which
            // is decimal for CODINSTALACION and CODIGO and string for SEXO and CURSILLISTA.
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.AbonadosDTO, decimal>(this.Member(p => p.CODINSTALACION)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.AbonadosDTO, decimal>(this.Member(p => p.CODIGO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.AbonadosDTO, string>(this.Member(p => p.SEXO)));
            Tagging.Always(Validators.Utility.IsRequired<GeSportModel.Application.SQLResults.AbonadosDTO, string>(this.Member(p => p.CURSILLISTA)));
            
            // Each length rule is wrapped twice, first by OnInsert and then by OnUpdate, and takes
            // its own limit as the last argument; for example, APELLIDOS is checked against 41 and
            // NOMBRE against 31. Unlike the presence checks above, none of these rules uses
            // Tagging.Always.
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.APELLIDOS), 41))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.NOMBRE), 31))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.DIRECCION), 41))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.POBLACION), 41))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CODPOSTAL), 9))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.DNI), 16))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.EMAIL), 61))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.PROFESION), 31))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CODTARJETA), 17))));
            // PUBLICIDAD and OBSERVACIONES share the smallest limit in this list, 2, as VALIDADO
            // does further down.
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.PUBLICIDAD), 2))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.OBSERVACIONES), 2))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CLAVEPAIS), 3))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.MANDATO), 19))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.VALIDADO), 2))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CODCONTROLIBAN), 3))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CUENTAIBAN), 31))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.NUMTARJETA), 17))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.CADUCIDADTARJETA), 6))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.NACIONALIDAD), 21))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.PUERTA), 26))));
            Tagging.OnUpdate(Tagging.OnInsert((Validators.Utility.IsLengthLowerThan<GeSportModel.Application.SQLResults.AbonadosDTO>(this.Member(p => p.RESTO_DIRECCION), 36))));
        }
    }
}
