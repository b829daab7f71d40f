/*
 * Has the same four members as MOTIVOSDEVOLUCIONES, but CODDEVOLUCION and MOSTRAR are nullable
 * decimals, so converting to that class needs a rule for null.
 */
using System;

namespace GeSportModel
{
    public class MOTIVOSDEVOLUCIONESSEPA
    {
        public Nullable<decimal> CODDEVOLUCION { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
        public Nullable<decimal> MOSTRAR { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
    }
}
