/*
 * Holds one row of nullable decimal figures per CODSESION and DESCRIPCION, with no logic and no
 * computed values.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISANALISISABONADOS
    {
        public decimal CODSESION { get; set; }
        /// <summary>
        /// CODINSTALACION is a byte here, with a range of 0 to 255, while most classes use decimal.
        /// A byte widens to decimal implicitly, but (byte)300m throws OverflowException.
        /// </summary>
        public byte CODINSTALACION { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> ROTACION { get; set; }
        public Nullable<decimal> DESERCION { get; set; }
        public Nullable<decimal> RETENCION { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> INCORPORACION { get; set; }
        public Nullable<decimal> REINCORPORACION { get; set; }
        public Nullable<decimal> ABONADOS_FIELES { get; set; }
        public Nullable<decimal> ABONADOS_FIELES1 { get; set; }
        public Nullable<decimal> FIDELIZACION { get; set; }
        public Nullable<decimal> TITULARES { get; set; }
    }
}
