/*
 * Holds one record whose FECHA and FECHAACTUAL are non-nullable DateTime values, so an unset
 * object reads DateTime.MinValue for both, while the amounts are nullable decimals.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class AlbaranescompraDTO
    {
        public System.DateTime FECHA { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODMATERIAL { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        /// <summary>
        /// CANTIDAD, IMPORTE and PRECIO are independent members; nothing here computes one from the
        /// others.
        /// </summary>
        public Nullable<decimal> CANTIDAD { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public string CODLIBRA { get; set; }
        public System.DateTime FECHAACTUAL { get; set; }
    }
}
