/*
 * Holds one row of values as settable properties with no behaviour of its own; every number is a
 * decimal except FINALIZADO, and all fields except ID accept null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class PtDTO
    {
        public decimal ID { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string NUMTICKET { get; set; }
        public Nullable<decimal> MINUTOSCOMPRADOS { get; set; }
        public Nullable<decimal> MINUTOSPENDIENTES { get; set; }
        public Nullable<decimal> CODMONITOR { get; set; }
        public string MONITOR { get; set; }
        /// <summary>
        /// FINALIZADO is a nullable int rather than a decimal, so any value assigned here must be a
        /// whole number that fits in 32 bits.
        /// </summary>
        public Nullable<int> FINALIZADO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public Nullable<System.DateTime> FECHA2 { get; set; }
    }
}
