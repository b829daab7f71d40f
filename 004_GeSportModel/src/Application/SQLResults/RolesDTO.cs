
/*
 * Pairs a non-nullable decimal COD_ROL with its DESCRIPCION string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class RolesDTO
    {
        public decimal COD_ROL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
