/*
 * Data holder for a count row with an optional installation, MES and ANO as strings, a required
 * TOTAL that defaults to 0, and a TIPO string.
 */
using System;

namespace GeSportModel
{
    public partial class TMP_LISTA_SOCIOS_COMPARATIVA
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string MES { get; set; }
        public string ANO { get; set; }
        public decimal TOTAL { get; set; }
        public string TIPO { get; set; }
    }
}
