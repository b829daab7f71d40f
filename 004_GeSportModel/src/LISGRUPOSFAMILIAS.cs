/*
 * Holds three nullable counts, keyed by the four non-nullable decimals shared with other LIS
 * classes, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISGRUPOSFAMILIAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public Nullable<decimal> MIEMBROS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> FAMILIARES { get; set; }
    }
}
