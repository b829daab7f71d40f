/*
 * Data holder in which every property may be null, so a row may carry any mix of installation,
 * CODCUOTA, the CURSILLISTA string and the FECALTA and FECBAJA dates.
 */
using System;

namespace GeSportModel
{
    public partial class TEMP_ABONADOS_020517
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
    }
}
