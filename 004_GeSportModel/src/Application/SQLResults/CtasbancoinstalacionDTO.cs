
/*
 * Links a CODINSTALACION to a BANCOID; both are non-nullable decimals that read 0 until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class CtasbancoinstalacionDTO 
    {
        public decimal CODINSTALACION { get; set; }
        public decimal BANCOID { get; set; }
    }
}
