/*
 * Carries a decimal CENTROCOSTE code together with its NOMBRE.
 */
namespace GeSportModel.Application.ViewDTOs.CentrosCoste
{
    public class CentrosCosteDTO
    {
        public decimal CENTROCOSTE { get; set; }
        public string NOMBRE { get; set; }
    }
}
