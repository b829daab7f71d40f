/*
 * Get/set record of one decimal key and two strings.
 */
namespace GeSportModel.Application.SQLResults {
    public class MundosmsDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string PASSWORD { get; set; }
    }
}
