/*
 * Holds three required decimal codes, a required ULTHORAARQUEO time and a row of nullable amounts,
 * each set independently; the class derives none of them from the others.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ArqueosCajas_LogDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public decimal CODCAJA { get; set; }
        /// <summary>
        /// Each amount may be null on its own, so code that combines them, for example CAJAINICIAL
        /// plus VENTAS_CONTADO, must decide how to treat a null, because lifted decimal addition
        /// with a null operand yields null.
        /// </summary>
        public Nullable<decimal> CAJAINICIAL { get; set; }
        public Nullable<decimal> VENTAS_CONTADO { get; set; }
        public Nullable<decimal> VENTAS_TPV { get; set; }
        public Nullable<decimal> COMPRAS { get; set; }
        public Nullable<decimal> INGRESOS { get; set; }
        public Nullable<decimal> DIFERENCIA { get; set; }
        public Nullable<decimal> TRASPASOS { get; set; }
        public Nullable<decimal> SALDOINICIO_EMPRESA { get; set; }
        public Nullable<decimal> SALDOFIN_EMPRESA { get; set; }
        public Nullable<decimal> SALDOINICIO_SALDOSEMPRESA { get; set; }
        public Nullable<decimal> SALDOFIN_SALDOSEMPRESA { get; set; }
        public Nullable<decimal> CAJAFINAL { get; set; }
        public System.DateTime ULTHORAARQUEO { get; set; }
    }
}
