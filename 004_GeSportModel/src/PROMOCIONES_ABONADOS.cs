/*
 * Four required values (CODINSTALACION, CODIGO, ID_PROMOCION and FECHA) plus optional CODAMIGO and
 * ID_PROMOCION_AMIGO.
 */
using System;

namespace GeSportModel
{
    public class PROMOCIONES_ABONADOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal ID_PROMOCION { get; set; }
        public System.DateTime FECHA { get; set; }
        /// <summary>
        /// DOCUMENTO and TIPO are free strings with no validation here.
        /// </summary>
        public string DOCUMENTO { get; set; }
        public Nullable<decimal> CODAMIGO { get; set; }
        public Nullable<decimal> ID_PROMOCION_AMIGO { get; set; }
        public string TIPO { get; set; }
    }
}
