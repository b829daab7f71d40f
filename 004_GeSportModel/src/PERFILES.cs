/*
 * A required decimal PERFIL, a DESCRIPCION, and a VISIBLE flag kept as a nullable decimal.
 */
using System;

namespace GeSportModel
{
    public class PERFILES
    {
        public decimal PERFIL { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
