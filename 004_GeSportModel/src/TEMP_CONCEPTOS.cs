/*
 * Data holder for a concept row with a required code and installation, a description, and optional
 * PRECIO and VISIBLE decimals.
 */
using System;

namespace GeSportModel
{
    public partial class TEMP_CONCEPTOS
    {
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
