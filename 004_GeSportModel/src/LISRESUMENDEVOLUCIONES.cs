/*
 * Holds one row of nullable amounts and counts per CODINSTALACION and CODSESION, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISRESUMENDEVOLUCIONES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public Nullable<decimal> REMESA_RECIBOS { get; set; }
        public Nullable<decimal> DEVOLUCIONES_IMPORTE { get; set; }
        public Nullable<decimal> DEVOLUCIONES_RECIBOS { get; set; }
        /// <summary>
        /// The three PORCENTAJE_ values are strings, not decimals, so any arithmetic on them needs
        /// parsing first, and decimal.Parse follows the current culture's decimal separator.
        /// Nothing here works them out from the amounts.
        /// </summary>
        public string PORCENTAJE_DEVOLUCIONES { get; set; }
        public Nullable<decimal> RECUPERADOS_IMPORTE { get; set; }
        public Nullable<decimal> RECUPERADOS_RECIBOS { get; set; }
        public string PORCENTAJE_RECUPERADOS { get; set; }
        public Nullable<decimal> DEV_REC_IMPORTE { get; set; }
        public Nullable<decimal> DEV_REC_RECIBOS { get; set; }
        public string PORCENTAJE_DEV_REC { get; set; }
        public Nullable<decimal> REMESA_IMPORTE { get; set; }
    }
}
