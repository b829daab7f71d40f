/*
 * Holds a decimal installation code and FECHA_INSERCION, which is a string here, not a DateTime.
 */
namespace GeSportModel.Application.SQLResults.ListaIncidencias
{
    public  class ListaIncidenciasDeleteDTO {
        public  string FECHA_INSERCION { get; set; }
        public  decimal CODINSTALACION { get; set; }
    }
}
