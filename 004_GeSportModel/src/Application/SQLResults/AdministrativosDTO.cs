
/*
 * Holds two decimal codes and two strings under mixed-case names, unlike the upper-case members of
 * the neighbouring types.
 */
namespace GeSportModel.Application.SQLResults
{
    public class AdministrativosDTO
    {
        public decimal CodInstalacion { get; set; }
        public string Email { get; set; }
        public string Apodo { get; set; }
        public decimal CodUsuario { get; set; }
    }
}
