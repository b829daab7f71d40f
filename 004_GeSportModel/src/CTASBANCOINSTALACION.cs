/*
 * Links a CODINSTALACION to a BANCOID, and neither value can be null.
 */
namespace GeSportModel
{
    public partial class CTASBANCOINSTALACION
    {
        public decimal CODINSTALACION { get; set; }
        public decimal BANCOID { get; set; }
    }
}
