/*
 * Holds one row of four nullable decimal figures, keyed by a byte CODINSTALACION and a decimal
 * CODSESION, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISANALISISDEVOLUCIONES
    {
        public byte CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> DEVOLUCION { get; set; }
        public Nullable<decimal> RECOBRO { get; set; }
        public Nullable<decimal> MOROSIDAD { get; set; }
        public Nullable<decimal> ESFUERZO { get; set; }
    }
}
