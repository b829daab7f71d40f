/*
 * Data holder tying required installation and code decimals to an EMAIL string.
 */
namespace GeSportModel
{
    public partial class WEB_EMAILS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string EMAIL { get; set; }
    }
}
