/*
 * Attribute-free pair of COD_ROL and DESCRIPCION. COD_ROL is non-nullable, so it reads 0 until it
 * is set.
 */
namespace GeSportModel
{
    public class ROLES
    {
        public decimal COD_ROL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
