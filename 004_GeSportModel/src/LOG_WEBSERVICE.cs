/*
 * A data-only record. CODINSTALACION, CODIGO and FECHA_HORA are value types that cannot be null,
 * while DOCUMENTO, FUNCION, RESULTADO and TIPO are free strings.
 */
using System;

namespace GeSportModel
{
    public class LOG_WEBSERVICE
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string DOCUMENTO { get; set; }
        public string FUNCION { get; set; }
        public string RESULTADO { get; set; }
        public System.DateTime FECHA_HORA { get; set; }
        public string TIPO { get; set; }
    }
}
