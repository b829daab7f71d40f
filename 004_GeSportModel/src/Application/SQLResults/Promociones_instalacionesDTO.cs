/*
 * Get/set record pairing two decimal keys, ID_PROMOCION and CODINSTALACION.
 */
namespace GeSportModel.Application.SQLResults {
    public class Promociones_instalacionesDTO
    {
        public decimal ID_PROMOCION { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
