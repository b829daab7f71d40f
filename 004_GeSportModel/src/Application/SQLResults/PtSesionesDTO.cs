/*
 * Holds one row as plain properties. ID, IDABONO, MINUTOS and VALIDO are non-nullable decimals
 * that read 0 until set, while DIA, HORA and the other fields may stay null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class PtSesionesDTO
    {
        public decimal ID { get; set; }
        public decimal IDABONO { get; set; }
        public Nullable<decimal> CODMONITOR { get; set; }
        public string MONITOR { get; set; }
        public Nullable<System.DateTime> DIA { get; set; }
        public Nullable<System.DateTime> HORA { get; set; }
        public decimal MINUTOS { get; set; }
        public Nullable<System.DateTime> FECHAGRABACION { get; set; }
        public decimal VALIDO { get; set; }
    }
}
