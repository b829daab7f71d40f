/*
 * Holds one row in which every field may be null. EXISTE_FACTURA is a string rather than a bool,
 * so it holds whatever text is assigned to it.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_pago_recibo_tarjetaDTO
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
