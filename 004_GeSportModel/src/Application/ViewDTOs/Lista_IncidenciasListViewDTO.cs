/*
 * Holds only strings. USUARIO, LUGAR, TIPOLESION, CAUSA and CLASIFICACION are text here, whereas
 * Lista_IncidenciasDTO holds objects under those names.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class Lista_IncidenciasListViewDTO
    {
        public string DESCRIPCION { get; set; }
        public string OBSERVACIONES { get; set; }
        public string USUARIO { get; set; }
        public string LUGAR { get; set; }
        public string TIPOLESION { get; set; }
        public string CAUSA { get; set; }
        public string CLASIFICACION { get; set; }
    }
}
