
/*
 * Pairs two non-nullable decimal identifiers, CONVENIO_ID_HORARIOS and CONVENIO_ID_LIBRA.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Convenio_libra_horariosDTO
    {
        public decimal CONVENIO_ID_HORARIOS { get; set; }

        public decimal CONVENIO_ID_LIBRA { get; set; }
    }
}
