/*
 * Three settable properties: two required decimal codes and a FECHA that may be null.
 */
using System;

namespace GeSportModel
{
    public class LOPD
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
    }
}
