/*
 * Holds one flat row in which every property is either nullable or a string, so a new instance
 * holds only nulls, and there is no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISPROMO
    {
        /// <summary>
        /// The code column is named CODINST here, not CODINSTALACION as in most classes, so code
        /// that maps by property name must handle it separately.
        /// </summary>
        public Nullable<decimal> CODINST { get; set; }
        public string INSTALACION { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> ID_PROMO { get; set; }
        public string PROMOCION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> IMP_DESCUENTO { get; set; }
        public Nullable<System.DateTime> FECALTARECIBOS { get; set; }
        public string VALIDADO { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<decimal> IMP_DTO_RECIBO { get; set; }
        /// <summary>
        /// The _AMIGO properties repeat the fields above them with their own nullable values, and
        /// nothing links one set to the other.
        /// </summary>
        public Nullable<decimal> ID_PROMOCION_AMIGO { get; set; }
        public string PROMO_AMIGO { get; set; }
        public Nullable<decimal> CODAMIGO { get; set; }
        public Nullable<decimal> DTO_AMIGO { get; set; }
        public Nullable<System.DateTime> FECALTARECBAMIGO { get; set; }
        public string VALIDADO_AMIGO { get; set; }
        public Nullable<System.DateTime> FECALTA_AMIGO { get; set; }
        public Nullable<System.DateTime> FECBAJA_AMIGO { get; set; }
        public Nullable<decimal> IMP_DTP_RECIBO_AMIGO { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
    }
}
