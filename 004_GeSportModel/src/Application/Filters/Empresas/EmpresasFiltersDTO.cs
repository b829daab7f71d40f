/*
 * Carries search criteria in which the decimal keys are non-nullable and read 0 when unset, while
 * the four strings stay null.
 */
namespace GeSportModel.Application.Filters.Empresas
{
    public class EmpresasFiltersDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string NOMBRE { get; set; }
        public string NIF { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
    }
}
