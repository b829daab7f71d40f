/*
 * Carries the same criteria with int keys and an int phone; because TELEFONO1 is not nullable, an
 * unset phone reads 0 rather than null as in AbonadosFilters.
 */
namespace GeSportModel.Application.Filters.Abonados
{
    public class AbonadosFiltersDTO
    {
        public int CODINSTALACION { get; set; }
        public int CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string POBLACION { get; set; }
        public string DNI { get; set; }
        public int TELEFONO1 { get; set; }
    }
}
