/*
 * Pairs a numeric department code with its text DESCRIPCION.
 */
namespace GeSportModel.Application.FlujoGastosDesplazamientoDTOs
{
    public class GestorDoc_DepartamentosEmpresa_DTO
    {
        public int COD_DEPARTAMENTO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
