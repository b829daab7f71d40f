/*
 * Required CODINSTALACION, CODIGO and FECHA with a nullable IMPORTE. NUMRECIBO is a string, not a
 * number.
 */
using System;

namespace GeSportModel
{
    public class MOVTOSMATRICULA
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string NUMRECIBO { get; set; }
    }
}
