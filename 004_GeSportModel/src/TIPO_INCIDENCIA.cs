/*
 * Lookup holder with a required decimal CODTIPO key and two strings named ES and PT.
 */
namespace GeSportModel
{
    public partial class TIPO_INCIDENCIA
    {
        public decimal CODTIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
