/*
 * Pairs a required IDMOTIV and a DESCRIPCION with an optional decimal ACCESO.
 */
using System;

namespace GeSportModel
{
    public class MOTIVOSRECT
    {
        public decimal IDMOTIV { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> ACCESO { get; set; }
    }
}
