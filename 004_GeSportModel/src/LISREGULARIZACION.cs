/*
 * Holds one row per CODINSTALACION and FECHA with two nullable differences. FECHA is non-nullable
 * and reads DateTime.MinValue when unset.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISREGULARIZACION
    {
        public decimal CODINSTALACION { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> DIFERENCIAIMPORTE { get; set; }
        public Nullable<decimal> DIFERENCIACANTIDAD { get; set; }
        public string INSTALACION { get; set; }
        public decimal CODSESION { get; set; }
    }
}
