/*
 * A data-only record. CODINSTALACION, CODIGO, CODCUOTA, FECALTA and FECINSERCION are required
 * value types, while FECBAJA, the modification fields and CODMOTIVO are nullable.
 */
using System;

namespace GeSportModel
{
    public class MOVTOSCUOTAS1
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODCUOTA { get; set; }
        public System.DateTime FECALTA { get; set; }
        /// <summary>
        /// FECBAJA stays null until a value is set, and the class never checks it against FECALTA.
        /// </summary>
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public System.DateTime FECINSERCION { get; set; }
        public Nullable<System.DateTime> FECULTIMAMODIFICACION { get; set; }
        public Nullable<decimal> USERINSERCION { get; set; }
        public Nullable<decimal> USERULTIMAMODIFICACION { get; set; }
        public Nullable<decimal> CODMOTIVO { get; set; }
        public string MOVIMIENTO { get; set; }
    }
}
