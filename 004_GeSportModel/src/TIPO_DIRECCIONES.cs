/*
 * Lookup holder with a required decimal TIPO key and two strings named ES and PT.
 */
namespace GeSportModel
{
    public partial class TIPO_DIRECCIONES
    {
        public decimal TIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
