/*
 * A plain record with a required FECHA and decimal codes. CAMPO, ANT and POST are all strings.
 */
using System;

namespace GeSportModel
{
    public class MOVTOSDATOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string CAMPO { get; set; }
        public System.DateTime FECHA { get; set; }
        public string ANT { get; set; }
        public string POST { get; set; }
    }
}
