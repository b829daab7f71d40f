/*
 * Holds one row per CODIGO with name strings, a nullable FECALTA and FECBAJA, and a nullable
 * CODCUOTA, and nothing checks the order of the two dates.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISERRORRECIBOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
    }
}
