/*
 * One row with an int Codigo, a Descripcion string and a non-nullable decimal Importe.
 */
namespace GeSportModel.Application.SQLResults.GestionCompras
{
    public  class ListaRecibosDTO {
        public  int Codigo { get; set; }
        public  string Descripcion { get; set; }
        public  decimal Importe { get; set; }
    }
}
