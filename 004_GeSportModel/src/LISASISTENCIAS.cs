/*
 * Holds one row of counts and dated maxima, keyed by the four non-nullable decimals shared with
 * other LIS classes. It only stores values and computes nothing.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISASISTENCIAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public Nullable<System.DateTime> DIAMAXASISTENCIA { get; set; }
        public Nullable<decimal> CANTMAXASISTENCIA { get; set; }
        public Nullable<decimal> USOSMES { get; set; }
        /// <summary>
        /// Fifteen hourly buckets run from D8H_9H to D22H_23H, and no property covers other hours.
        /// Each bucket is nullable, so a sum such as 4 + null + 6 needs GetValueOrDefault() to give
        /// 10 rather than null.
        /// </summary>
        public Nullable<decimal> D8H_9H { get; set; }
        public Nullable<decimal> D9H_10H { get; set; }
        public Nullable<decimal> D10H_11H { get; set; }
        public Nullable<decimal> D11H_12H { get; set; }
        public Nullable<decimal> D12H_13H { get; set; }
        public Nullable<decimal> D13H_14H { get; set; }
        public Nullable<decimal> D14H_15H { get; set; }
        public Nullable<decimal> D15H_16H { get; set; }
        public Nullable<decimal> D16H_17H { get; set; }
        public Nullable<decimal> D17H_18H { get; set; }
        public Nullable<decimal> D18H_19H { get; set; }
        public Nullable<decimal> D19H_20H { get; set; }
        public Nullable<decimal> D20H_21H { get; set; }
        public Nullable<decimal> D21H_22H { get; set; }
        public Nullable<decimal> D22H_23H { get; set; }
        /// <summary>
        /// Each DIAMAX date goes with the CANTMAX count after it, but the two are nullable
        /// independently, so a count can exist without its date.
        /// </summary>
        public Nullable<System.DateTime> DIAMAXMUJERES { get; set; }
        public Nullable<decimal> CANTMAXMUJERES { get; set; }
        public Nullable<System.DateTime> DIAMAXHOMBRES { get; set; }
        public Nullable<decimal> CANTMAXHOMBRES { get; set; }
        public Nullable<decimal> MEDIALABORAL { get; set; }
        public Nullable<decimal> MEDIAFINSEMANA { get; set; }
    }
}
