/*
 * Data holder keyed by installation and code, with optional ULTIMO_ACCESO1 and ULTIMO_ACCESO_HORA
 * dates. The suffix is needed because C# does not let a member share its class's name.
 */
using System;

namespace GeSportModel
{
    public partial class ULTIMO_ACCESO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> ULTIMO_ACCESO1 { get; set; }
        public Nullable<System.DateTime> ULTIMO_ACCESO_HORA { get; set; }
    }
}
