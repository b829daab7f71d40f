/*
 * A data-only record. FECHAENVIO, CODINSTALACION, CODEMPRESA and CODCONCEPTO are required value
 * types, while the remaining numbers and FECHACONTABILIDAD may be null.
 */
using System;

namespace GeSportModel
{
    public class PETICIONCONCEPTOS
    {
        public System.DateTime FECHAENVIO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> DEPARTAMENTO { get; set; }
        public Nullable<decimal> CONCEPTO_ID { get; set; }
        public Nullable<decimal> TIPOIVA { get; set; }
        public string CENTROCOSTE_LIBRA { get; set; }
        public Nullable<System.DateTime> FECHACONTABILIDAD { get; set; }
        public Nullable<decimal> CODAGRUPACION { get; set; }
        /// <summary>
        /// RECHAZADO is a nullable decimal and MOTIVO a string. The class does not require MOTIVO
        /// when RECHAZADO is set.
        /// </summary>
        public Nullable<decimal> RECHAZADO { get; set; }
        public string MOTIVO { get; set; }
    }
}
