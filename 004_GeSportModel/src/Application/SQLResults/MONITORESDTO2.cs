/*
 * Two-property get/set record with the same member types as MonitoresDTO.
 */
namespace GeSportModel.Application.SQLResults {
    public class MONITORESDTO2
    {
        public decimal CODMONITOR { get; set; }
        public string NOMBRE { get; set; }
    }
}
