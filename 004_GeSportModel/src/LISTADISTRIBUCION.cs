/*
 * Pairs a decimal CODUSUARIO with EMAIL and LISTADO strings, with no logic.
 */
namespace GeSportModel
{
    public partial class LISTADISTRIBUCION
    {
        public decimal CODUSUARIO { get; set; }
        public string EMAIL { get; set; }
        public string LISTADO { get; set; }
    }
}
