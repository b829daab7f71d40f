/*
 * A data-only class with a CONCEPTOSCOMPRAS navigation property. NUMTICKET is a non-nullable
 * decimal here, while MOVTOSCAJA holds NUMTICKET as a string, so moving values between them needs
 * a conversion.
 */
using System;

namespace GeSportModel
{
    public class MOVTOSCOMPRAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public decimal NUMTICKET { get; set; }
        public System.DateTime FECHA { get; set; }
        public decimal APUNTE { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public Nullable<System.DateTime> HORA { get; set; }
        public string CODPROVEEDOR { get; set; }
        /// <summary>
        /// TICKETDEVOL is a nullable decimal, which differs from the string TICKETDEVOL in
        /// MOVTOSCAJA.
        /// </summary>
        public Nullable<decimal> TICKETDEVOL { get; set; }
        public Nullable<decimal> CODCAJA { get; set; }
        public Nullable<decimal> CODBANCO { get; set; }
        public string ACCION { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
    
        /// <summary>
        /// Virtual reference to the related CONCEPTOSCOMPRAS object. It is null until it is set,
        /// and this class does not keep it in step with CODCONCEPTO.
        /// </summary>
        public virtual CONCEPTOSCOMPRAS CONCEPTOSCOMPRAS { get; set; }
    }
}
