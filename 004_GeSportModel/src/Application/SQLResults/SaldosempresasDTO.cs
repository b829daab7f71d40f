/*
 * Holds one row: non-nullable CODINSTALACION, CODEMPRESA and FECHA, with a SALDO that may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class SaldosempresasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> SALDO{ get; set; }
    }
}
