/*
 * Get/set record of two decimal keys and a DESCRIPCION string.
 */
namespace GeSportModel.Application.SQLResults {
    public class NivelesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODNIVEL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
