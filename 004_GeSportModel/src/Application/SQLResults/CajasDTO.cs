/*
 * Holds a record with required decimal codes, PREDETERMINADA and MAXSALDO, and nullable SALDO,
 * ULTFECHAARQUEO, ULTHORAARQUEO and VISIBLE.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class CajasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCAJA { get; set; }
        public string DESCRIPCION { get; set; }
        public string TERMINAL { get; set; }
        public Nullable<decimal> SALDO { get; set; }
        public decimal PREDETERMINADA { get; set; }
        public Nullable<System.DateTime> ULTFECHAARQUEO { get; set; }
        public Nullable<System.DateTime> ULTHORAARQUEO { get; set; }
        /// <summary>
        /// MAXSALDO is non-nullable while SALDO is nullable, so comparing the two needs a null
        /// check on SALDO, because a lifted comparison with null is false.
        /// </summary>
        public decimal MAXSALDO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
