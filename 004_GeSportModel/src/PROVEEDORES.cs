/*
 * A settable record identified by a NIF string. ENVIADO and VISIBLE are nullable decimals, and
 * DIRECCION, CODPOSTAL and PAIS are unvalidated strings.
 */
using System;

namespace GeSportModel
{
    public class PROVEEDORES
    {
        public string NIF { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public string DIRECCION { get; set; }
        public string CODPOSTAL { get; set; }
        public string PAIS { get; set; }
    }
}
