/*
 * Pairs a decimal company code with a name for list views.
 */
namespace GeSportModel.Application.ViewDTOs.Empresas
{
    internal class EmpresasListViewDTO
    {
        public decimal CODEMPRESA { get; set; }
        public string NOMBRE { get; set; }
    }
}
