/*
 * Pairs a decimal department code with its description for list views.
 */
namespace GeSportModel.Application.ViewDTOs.Departamentos
{
	internal class DepartamentosListViewDTO
	{
		public decimal CODDEPARTAMENTO { get; set; }
		public string DESCRIPCION { get; set; }
	}
}
