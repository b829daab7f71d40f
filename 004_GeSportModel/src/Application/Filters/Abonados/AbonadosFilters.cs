/*
 * Carries search criteria as plain properties: the two decimal keys start at 0, while the strings
 * and the nullable TELEFONO1 start as null.
 */
namespace GeSportModel.Application.Filters.Abonados
{
    public class AbonadosFilters
    {
        public decimal CODINSTALACION { get; set; } = 0;
        public decimal CODIGO { get; set; } = 0;
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string POBLACION { get; set; }
        public string DNI { get; set; }
        public decimal? TELEFONO1 { get; set; }
    }
}
