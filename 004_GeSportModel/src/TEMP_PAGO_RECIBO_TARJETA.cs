/*
 * Data holder with an optional installation, code and date, plus NUMTICKET, RECIBODEVOL, DOCUMENTO
 * and EXISTE_FACTURA strings. EXISTE_FACTURA is text, not bool.
 */
using System;

namespace GeSportModel
{
    public partial class TEMP_PAGO_RECIBO_TARJETA
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string NUMTICKET { get; set; }
        public string RECIBODEVOL { get; set; }
        public string DOCUMENTO { get; set; }
        public string EXISTE_FACTURA { get; set; }
    }
}
