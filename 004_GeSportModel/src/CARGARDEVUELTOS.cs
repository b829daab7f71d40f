/*
 * Holds a code pair with a required FECHA, which defaults to DateTime.MinValue, and an optional
 * MODIFICADO date.
 */
using System;

namespace GeSportModel
{
    public class CARGARDEVUELTOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
    }
}
