/*
 * Holds one row of eight nullable decimal totals per CODINSTALACION and CODSESION, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISRESUMENCENTROS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        /// <summary>
        /// Each total is stored as given, and null means absent, which is not the same as zero.
        /// </summary>
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> USUARIOS { get; set; }
        public Nullable<decimal> CAJA { get; set; }
        public Nullable<decimal> ROBLE { get; set; }
        public Nullable<decimal> REMESA { get; set; }
        public Nullable<decimal> DEVUELTOS { get; set; }
    }
}
