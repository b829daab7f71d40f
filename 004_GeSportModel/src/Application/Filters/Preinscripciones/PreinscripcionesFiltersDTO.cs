/*
 * Carries every PreinscripcionesFilters field with the same name and type, plus a non-nullable
 * decimal CODINSTALACION that reads 0 when unset.
 */
namespace GeSportModel.Application.Filters.Preinscripciones
{
    public class PreinscripcionesFiltersDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string DNI { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string EMAIL { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public string ABONO { get; set; }
    }
}
