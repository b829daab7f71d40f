/*
 * Plain data holder with no logic: three required decimal codes, a date and a time, fifteen
 * EFECTIVO and eight ROLLITOS nullable decimals, then TIPO, CODCAJA and RETIRADAS. Setters store
 * what they get, and no range or cross-field rule is enforced.
 */
using System;

namespace GeSportModel
{
    public partial class CONTADORDINERO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal APUNTE { get; set; }
        public decimal CODUSUARIO { get; set; }
        /// <summary>
        /// FECHA and HORA are full DateTime values that cannot be null, so an unset instance holds
        /// DateTime.MinValue in each.
        /// </summary>
        public System.DateTime FECHA { get; set; }
        public System.DateTime HORA { get; set; }
        /// <summary>
        /// Each EFECTIVO value is Nullable&lt;decimal&gt;, so a plain + total turns null if any one
        /// is unset, e.g. 3m + null gives null. GetValueOrDefault() counts an unset value as 0.
        /// </summary>
        public Nullable<decimal> EFECTIVO001 { get; set; }
        public Nullable<decimal> EFECTIVO002 { get; set; }
        public Nullable<decimal> EFECTIVO005 { get; set; }
        public Nullable<decimal> EFECTIVO010 { get; set; }
        public Nullable<decimal> EFECTIVO020 { get; set; }
        public Nullable<decimal> EFECTIVO050 { get; set; }
        public Nullable<decimal> EFECTIVO1 { get; set; }
        public Nullable<decimal> EFECTIVO2 { get; set; }
        public Nullable<decimal> EFECTIVO5 { get; set; }
        public Nullable<decimal> EFECTIVO10 { get; set; }
        public Nullable<decimal> EFECTIVO20 { get; set; }
        public Nullable<decimal> EFECTIVO50 { get; set; }
        public Nullable<decimal> EFECTIVO100 { get; set; }
        public Nullable<decimal> EFECTIVO200 { get; set; }
        public Nullable<decimal> EFECTIVO500 { get; set; }
        /// <summary>
        /// The ROLLITOS suffixes repeat the first eight EFECTIVO suffixes, 001 through 2, and are
        /// nullable the same way.
        /// </summary>
        public Nullable<decimal> ROLLITOS001 { get; set; }
        public Nullable<decimal> ROLLITOS002 { get; set; }
        public Nullable<decimal> ROLLITOS005 { get; set; }
        public Nullable<decimal> ROLLITOS010 { get; set; }
        public Nullable<decimal> ROLLITOS020 { get; set; }
        public Nullable<decimal> ROLLITOS050 { get; set; }
        public Nullable<decimal> ROLLITOS1 { get; set; }
        public Nullable<decimal> ROLLITOS2 { get; set; }
        public string TIPO { get; set; }
        public Nullable<decimal> CODCAJA { get; set; }
        public Nullable<decimal> RETIRADAS { get; set; }
    }
}
