/*
 * Lookup holder keyed by a string TIPO rather than a number, with a DESCRIPCION.
 */
namespace GeSportModel
{
    public partial class TIPOS_CAPTURAS
    {
        public string TIPO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
