/*
 * Get/set record of two strings; NUMERO_SERIE has the same type as in Maquinas_impresionDTO.
 */
namespace GeSportModel.Application.SQLResults {
    public class Numeros_serie_impDTO
    {
        public string NUMERO_SERIE { get; set; }
        public string NOMBRE { get; set; }
    }
}
