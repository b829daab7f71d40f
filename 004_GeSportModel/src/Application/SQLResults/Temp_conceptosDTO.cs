/*
 * Holds one row. CODCONCEPTO and CODINSTALACION are non-nullable decimals, while PRECIO and
 * VISIBLE may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_conceptosDTO
    {
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
