/*
 * Holds one row per CODABONADO, CODINSTALACION and NUMTICKET, with an amount, request and result
 * dates, and status values kept as strings. Nothing here checks that the fields agree with each
 * other.
 */
namespace GeSportModel
{
    using System;
    
    public partial class DEVOLUCIONESTPVPC
    {
        public decimal CODABONADO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string NUMTICKET { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<System.DateTime> FECHASOLICITUD { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string IDTRANSACCION { get; set; }
        public string NUMTARJETA { get; set; }
        /// <summary>
        /// FECHACADUCIDAD is a string, not a DateTime, so its format is whatever the writer stored.
        /// </summary>
        public string FECHACADUCIDAD { get; set; }
        public string OBSERVACIONES { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        /// <summary>
        /// ANULADO and APROBADO are strings rather than bools, so their meaning depends on the text
        /// compared against.
        /// </summary>
        public string ANULADO { get; set; }
        public Nullable<System.DateTime> FECHADEVOLUCION { get; set; }
        public string APROBADO { get; set; }
        public string TIPO { get; set; }
        /// <summary>
        /// ENVIADO is a non-nullable decimal that defaults to 0, unlike the nullable flags
        /// elsewhere.
        /// </summary>
        public decimal ENVIADO { get; set; }
        public string INFO { get; set; }
    }
}
