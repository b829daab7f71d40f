/*
 * Holds a concept line with an int code, a description, an int CANTIDAD and a decimal PRECIO. No
 * total is stored for the two.
 */
namespace GeSportModel.Application.SQLResults.GestionVentas
{
    public  class ListaConceptos {
        public  int CODCONCEPTO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  int CANTIDAD { get; set; }
        public  decimal PRECIO { get; set; }
    }
}
