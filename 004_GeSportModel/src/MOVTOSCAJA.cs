/*
 * A data-only class with one navigation property. CODINSTALACION, CODEMPRESA, FECHA and APUNTE
 * cannot be null, while every other number or date is nullable. NUMTICKET is a string here, unlike
 * the decimal NUMTICKET in MOVTOSCOMPRAS.
 */
using System;

namespace GeSportModel
{
    public class MOVTOSCAJA
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string NUMTICKET { get; set; }
        public System.DateTime FECHA { get; set; }
        public decimal APUNTE { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        /// <summary>
        /// CANTIDAD, PRECIO and IMPORTE are stored separately. IMPORTE is not computed as CANTIDAD
        /// times PRECIO, so the three can disagree.
        /// </summary>
        public Nullable<decimal> CANTIDAD { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> CODDEPARTAMENTO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        /// <summary>
        /// HORA is a nullable DateTime kept apart from FECHA, and nothing here merges the two.
        /// </summary>
        public Nullable<System.DateTime> HORA { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string TICKETDEVOL { get; set; }
        public string RECIBODEVOL { get; set; }
        public Nullable<decimal> CODCAJA { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public string TPV { get; set; }
    
        /// <summary>
        /// Reference to a related ABONADOS object. Because it is virtual, a subclass can override
        /// it. It stays null until it is assigned and is not synchronised with CODIGO by this
        /// class.
        /// </summary>
        public virtual ABONADOS ABONADOS { get; set; }
    }
}
