/*
 * Lookup holder with a decimal CODTIPO, a DESCRIPCION, and TIPO and PRUEBA_NIVEL strings.
 */
namespace GeSportModel
{
    public partial class TIPOS_CURSOS
    {
        public decimal CODTIPO { get; set; }
        public string DESCRIPCION { get; set; }
        public string TIPO { get; set; }
        public string PRUEBA_NIVEL { get; set; }
    }
}
