/*
 * Holds two required decimal codes and an optional CODAGRUPADO that reads null when unset.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class AgrupacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public Nullable<decimal> CODAGRUPADO { get; set; }
    }
}
