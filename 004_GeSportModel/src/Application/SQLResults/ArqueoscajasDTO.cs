/*
 * Holds a record keyed by two decimal codes, with separate FECHA and HORA members that are both
 * non-nullable DateTime values, followed by nullable amounts.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ArqueoscajasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCAJA { get; set; }
        public System.DateTime FECHA { get; set; }
        /// <summary>
        /// FECHA and HORA are two DateTime values kept apart; an unset object reads
        /// DateTime.MinValue in each, and the class never merges them.
        /// </summary>
        public System.DateTime HORA { get; set; }
        public Nullable<decimal> CAJAINICIAL { get; set; }
        public Nullable<decimal> VENTAS { get; set; }
        public Nullable<decimal> SALIDAS { get; set; }
        public Nullable<decimal> DIFERENCIA { get; set; }
        public Nullable<decimal> TRASPASOS { get; set; }
        public Nullable<decimal> APUNTE { get; set; }
        public Nullable<decimal> DIFERENCIA_BANCO { get; set; }
    }
}
