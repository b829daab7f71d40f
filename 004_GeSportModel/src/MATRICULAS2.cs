/*
 * Links a non-nullable CODINSTALACION and CODCONCEPTO to a CODCUOTA that may be null.
 */
using System;

namespace GeSportModel
{
    public class MATRICULAS2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
    }
}
