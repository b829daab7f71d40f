/*
 * Data holder for a row naming CODCAJA1, CODCAJA2 and a user, with an optional IMPORTE. FECHA and
 * HORA are stored as two separate required DateTime values, so joining date and time is left to
 * callers.
 */
using System;

namespace GeSportModel
{
    public partial class TRASPASOCAJAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCAJA1 { get; set; }
        public decimal CODCAJA2 { get; set; }
        public decimal CODUSUARIO { get; set; }
        public System.DateTime FECHA { get; set; }
        public System.DateTime HORA { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
