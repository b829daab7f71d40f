/*
 * Carries search criteria with no CODINSTALACION field; both phone numbers are nullable decimals,
 * so null rather than 0 marks an unset phone.
 */
namespace GeSportModel.Application.Filters.Preinscripciones
{
    public class PreinscripcionesFilters
    {
        public string DNI { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string EMAIL { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public string ABONO { get; set; }
    }
}
