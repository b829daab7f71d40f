/*
 * Links a CODCONCEPTO within an installation to a CODAGRUPADO value, which may be null.
 */
using System;

namespace GeSportModel
{
    public class AGRUPACION
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public Nullable<decimal> CODAGRUPADO { get; set; }
    }
}
