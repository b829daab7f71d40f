/*
 * Holds two required decimal codes and two nullable decimals, ULTRECIBO and RECIBO, which the
 * class neither compares nor updates.
 */
using System;

namespace GeSportModel
{
    public class MAX_ULTRECIBO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public Nullable<decimal> ULTRECIBO { get; set; }
        public Nullable<decimal> RECIBO { get; set; }
    }
}
