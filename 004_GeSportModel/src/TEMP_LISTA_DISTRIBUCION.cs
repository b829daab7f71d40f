/*
 * Data holder tying a required user code to an EMAIL string and a LISTADO string.
 */
namespace GeSportModel
{
    public partial class TEMP_LISTA_DISTRIBUCION
    {
        public decimal CODUSUARIO { get; set; }
        public string EMAIL { get; set; }
        public string LISTADO { get; set; }
    }
}
