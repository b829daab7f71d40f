/*
 * A settable record without logic. Only CODINSTALACION and CODEMPRESA are non-nullable, and
 * NUMTICKET and TICKETDEVOL are strings, as they are in MOVTOSCAJA.
 */
using System;

namespace GeSportModel
{
    public class PAGOS_WEB
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string NUMTICKET { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string TICKETDEVOL { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> CODBANCO { get; set; }
        /// <summary>
        /// FECHA and HORA are two separate nullable DateTime values, and the class does not combine
        /// them.
        /// </summary>
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<System.DateTime> HORA { get; set; }
        public Nullable<decimal> CENTRO_USUARIO { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public string IDTRANSACCION { get; set; }
        /// <summary>
        /// NUMTICKET_NAV is a second ticket string alongside NUMTICKET, with no link enforced
        /// between the two.
        /// </summary>
        public string NUMTICKET_NAV { get; set; }
    }
}
