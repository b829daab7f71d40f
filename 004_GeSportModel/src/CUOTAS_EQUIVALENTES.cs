/*
 * Plain data holder pairing a decimal value with its text description.
 */
namespace GeSportModel
{
    public partial class CUOTAS_EQUIVALENTES
    {
        public decimal CUOTA_EQUIV { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
