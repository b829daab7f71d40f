/*
 * Lookup holder mapping a required decimal CODTIPO to a DESCRIPCION string.
 */
namespace GeSportModel
{
    public partial class TIPOSCUOTAS
    {
        public decimal CODTIPO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
