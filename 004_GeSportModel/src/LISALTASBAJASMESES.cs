/*
 * Holds one row of twelve numbered ALTASM/BAJASM pairs, keyed by the four non-nullable decimals
 * that several LIS classes share, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISALTASBAJASMESES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string ABONO { get; set; }
        /// <summary>
        /// PARTIDA is nullable, so a missing value is kept apart from zero.
        /// </summary>
        public Nullable<decimal> PARTIDA { get; set; }
        /// <summary>
        /// Each value in the pairs is nullable, and lifted arithmetic passes null along. With
        /// ALTASM1 = 5 and BAJASM1 = 2, ALTASM1 - BAJASM1 gives 3, but if BAJASM1 is null the
        /// result is null. Totals over the twelve pairs therefore need GetValueOrDefault() to count
        /// gaps as zero.
        /// </summary>
        public Nullable<decimal> ALTASM1 { get; set; }
        public Nullable<decimal> BAJASM1 { get; set; }
        public Nullable<decimal> ALTASM2 { get; set; }
        public Nullable<decimal> BAJASM2 { get; set; }
        public Nullable<decimal> ALTASM3 { get; set; }
        public Nullable<decimal> BAJASM3 { get; set; }
        public Nullable<decimal> ALTASM4 { get; set; }
        public Nullable<decimal> BAJASM4 { get; set; }
        public Nullable<decimal> ALTASM5 { get; set; }
        public Nullable<decimal> BAJASM5 { get; set; }
        public Nullable<decimal> ALTASM6 { get; set; }
        public Nullable<decimal> BAJASM6 { get; set; }
        public Nullable<decimal> ALTASM7 { get; set; }
        public Nullable<decimal> BAJASM7 { get; set; }
        public Nullable<decimal> ALTASM8 { get; set; }
        public Nullable<decimal> BAJASM8 { get; set; }
        public Nullable<decimal> ALTASM9 { get; set; }
        public Nullable<decimal> BAJASM9 { get; set; }
        public Nullable<decimal> ALTASM10 { get; set; }
        public Nullable<decimal> BAJASM10 { get; set; }
        public Nullable<decimal> ALTASM11 { get; set; }
        public Nullable<decimal> BAJASM11 { get; set; }
        public Nullable<decimal> ALTASM12 { get; set; }
        public Nullable<decimal> BAJASM12 { get; set; }
    }
}
