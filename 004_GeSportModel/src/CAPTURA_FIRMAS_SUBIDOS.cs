/*
 * Records a row by ID with optional FECHAIMPRESION and FECHAFIRMA dates, a TIPO string and a code
 * pair. Unlike most of these types, either half of that code pair may be null.
 */
using System;

namespace GeSportModel
{
    public  class CAPTURA_FIRMAS_SUBIDOS
    {
        public decimal ID { get; set; }
        public Nullable<System.DateTime> FECHAIMPRESION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<System.DateTime> FECHAFIRMA { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string TIPO { get; set; }
    }
}
