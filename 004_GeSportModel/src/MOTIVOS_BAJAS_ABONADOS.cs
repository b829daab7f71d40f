/*
 * A data-only record. FECHA_BAJA is required and reads DateTime.MinValue if it is never assigned,
 * whereas FECHA_INSERCION and CODMOTIVO may be null.
 */
using System;

namespace GeSportModel
{
    public class MOTIVOS_BAJAS_ABONADOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODMOTIVO { get; set; }
        public Nullable<System.DateTime> FECHA_INSERCION { get; set; }
        public System.DateTime FECHA_BAJA { get; set; }
    }
}
