/*
 * A settable record without logic in which ID_PROMOCION is the only required value.
 */
using System;

namespace GeSportModel
{
    public class PROMOCION
    {
        public decimal ID_PROMOCION { get; set; }
        public string DESCRIPCION { get; set; }
        public string TIPO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        /// <summary>
        /// CODAMIGO and ID_PROMO_AMIGO are nullable decimals. PROMOCIONES_ABONADOS names the second
        /// one ID_PROMOCION_AMIGO.
        /// </summary>
        public Nullable<decimal> CODAMIGO { get; set; }
        public Nullable<decimal> ID_PROMO_AMIGO { get; set; }
        /// <summary>
        /// FECHA_INICIO and FECHA_FIN are both nullable and unchecked, so an open-ended or reversed
        /// range can be stored.
        /// </summary>
        public Nullable<System.DateTime> FECHA_INICIO { get; set; }
        public Nullable<System.DateTime> FECHA_FIN { get; set; }
        public string COMENTARIOS { get; set; }
    }
}
