/*
 * A required CODINSTALACION and FECHA with a nullable decimal RECIBOS, and no logic.
 */
using System;

namespace GeSportModel
{
    public class PRESUPUESTOS_ABONADOS
    {
        public decimal CODINSTALACION { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> RECIBOS { get; set; }
    }
}
