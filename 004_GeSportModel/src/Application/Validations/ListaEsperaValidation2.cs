/*
 * Registers the checks for a ListaesperaDTO waiting-list record, a wider set than
 * ListaEsperaValidation covers. It requires the two codes, puts upper length bounds on the name,
 * address, bank and flag text fields, and puts numeric ceilings on the phones and the province. It
 * also runs DNI and email format tests, with messages and display names taken from the
 * ValidationResources tables loaded before the rules.
 */
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysListaEsperaServices;
using QuabeRia.GenericValidation;
using Validators = QuabeRia.GenericValidation.Validators;
using QuabeRia.GenericValidation.CustomValidators;

namespace GeSportModel.Application.Validations
{
    internal class ListaEsperaValidation2 : Validation<ListaesperaDTO>
    {
        public ListaEsperaValidation2()
        {
            // 10000000000 is the smallest eleven-digit number, so a ten-digit phone such as
            // 9999999999 falls below it; the same limit serves TELEFONO1 and TELEFONO2.
            long _TELEFONO_MAXIMO = 10000000000;
            // 100 is the first three-digit value, so province codes up to 99 fall below it.
            int _PROVINCIA_MAXIMA = 100;
            LocalizeMembers(ValidationResources.DisplayName.ResourceManager);
            LocalizeMessages(ValidationResources.Messages.ResourceManager);

            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.CODINSTALACION)));
            Tagging.Always(Validators.Utility.IsRequired(Member(p => p.CODIGOESPERA)));
            // These bounds sit one above the lengths ListaEsperaValidation allows through
            // IsLengthBetween: 31 against 30 for APELLIDOS, 16 against 15 for NOMBRE, 41 against
            // 40 for POBLACION.
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.APELLIDOS), 31));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.NOMBRE), 16));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.DIRECCION), 41));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.POBLACION), 41));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.CODPOSTAL), 6));
            Tagging.Always(Validators.Utility.IsLowerThan(Member(p => p.TELEFONO1), (decimal?)_TELEFONO_MAXIMO));
            Tagging.Always(Validators.Utility.IsLowerThan(Member(p => p.TELEFONO2), (decimal?)_TELEFONO_MAXIMO));
            // As in ListaEsperaValidation, either document check accepting the DNI is enough.
            Tagging.Always(IsValid(p => DocumentosIdentidadValidator.validarNIF(p.DNI) 
                                        || DocumentosExtranjerosValidator.IsValidContribPT(p.DNI)
                                        ).Message(ValidationResources.Messages.EsNIFCIFNIE, p => p.DNI));
            // Email format is delegated to RegexUtilities.IsValidEmail and reported under
            // EsEmailValido.
            Tagging.Always(IsValid(p => RegexUtilities.IsValidEmail(p.EMAIL)).Message(ValidationResources.Messages.EsEmailValido, p => p.EMAIL));
            Tagging.Always(Validators.Utility.IsLowerThan(Member(p => p.CODPROVINCIA), (decimal?)_PROVINCIA_MAXIMA));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.CLAVEPAIS), 3));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.CODCONTROLIBAN), 3));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.CUENTAIBAN), 31));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.EXABONADO), 3));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.TITULAR), 31));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.PUBLICIDAD), 2));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.PUERTA), 16));
            Tagging.Always(Validators.Utility.IsLengthLowerThan(Member(p => p.RESTO_DIRECCION), 36));
        }
    }
}
