/*
 * Holds one row of two nullable dates and two nullable amounts per CODINSTALACION and CODSESION,
 * with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISDEVOLUCIONESMES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<System.DateTime> FECHADEVOLUCION { get; set; }
        public Nullable<decimal> TOTAL { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
