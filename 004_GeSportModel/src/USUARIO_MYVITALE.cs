/*
 * Data holder tying an installation and a code to a separate pair of login and password strings.
 */
namespace GeSportModel
{
    public partial class USUARIO_MYVITALE
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string LOGIN_PELTETEC { get; set; }
        public string PASSWORD_PELTETEC { get; set; }
    }
}
