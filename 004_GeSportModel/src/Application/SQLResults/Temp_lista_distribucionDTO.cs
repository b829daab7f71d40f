
/*
 * Holds one row: a non-nullable CODUSUARIO with EMAIL and LISTADO strings.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Temp_lista_distribucionDTO
    {
        public decimal CODUSUARIO { get; set; }
        public string EMAIL { get; set; }
        public string LISTADO { get; set; }
    }
}
