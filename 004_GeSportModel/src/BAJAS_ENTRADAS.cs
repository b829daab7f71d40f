/*
 * Identical in shape to BAJAS_CURSILLISTAS: a non-null code pair plus optional FECBAJA and NUEVA
 * dates.
 */
using System;

namespace GeSportModel
{
    public class BAJAS_ENTRADAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> NUEVA { get; set; }
    }
}
