/*
 * Pairs a required CONVENIO_ID_HORARIOS decimal with a required CONVENIO_ID_LIBRA decimal.
 */
namespace GeSportModel
{
    public partial class CONVENIO_LIBRA_HORARIOS
    {
        public decimal CONVENIO_ID_HORARIOS { get; set; }
        public decimal CONVENIO_ID_LIBRA { get; set; }
    }
}
