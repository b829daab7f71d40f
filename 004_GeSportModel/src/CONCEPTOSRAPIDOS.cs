/*
 * Assigns an optional CODCONCEPTO to a CODBOTON per installation. CONCEPTOSRAPIDOSCOMPRA has the
 * same shape.
 */
using System;

namespace GeSportModel
{
    public class CONCEPTOSRAPIDOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODBOTON { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
    }
}
