/*
 * Get/set record that adds CODINSTALACION and two nullable decimals, ENVIADO and VISIBLE, to the
 * CODMONITOR and NOMBRE pair of MONITORESDTO2.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MonitoresDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODMONITOR { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
