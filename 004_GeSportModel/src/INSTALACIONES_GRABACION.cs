/*
 * Pairs two non-nullable decimals that are zero until set, with no logic.
 */
namespace GeSportModel
{
    public partial class INSTALACIONES_GRABACION
    {
        public decimal CODINSTALACION { get; set; }
        public decimal INSTALACIONPERMISO { get; set; }
    }
}
