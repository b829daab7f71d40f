/*
 * A required ID_BLOQUEO with a DESCRIPCION and a VISIBLE flag that is stored as a nullable decimal
 * rather than a bool.
 */
using System;

namespace GeSportModel
{
    public class MOTIVOSBLOQUEOS
    {
        public decimal ID_BLOQUEO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
