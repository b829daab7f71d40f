/*
 * A data-only record. CODINSTALACION, CODIGO, CODCUOTA and FECAPLICACION are required, while
 * CODIGORELACION, FECHA_INSCRIPCION and CODUSUARIO may be null.
 */
using System;

namespace GeSportModel
{
    public class PROMOCION_ALTA_BAJA_CUOTAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public decimal CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
        public string TIPO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        /// <summary>
        /// FECAPLICACION is non-nullable and reads DateTime.MinValue if it is never assigned.
        /// </summary>
        public System.DateTime FECAPLICACION { get; set; }
    }
}
