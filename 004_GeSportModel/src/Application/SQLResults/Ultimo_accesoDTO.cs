/*
 * Holds decimal installation and CODIGO values with ULTIMO_ACCESO1 and ULTIMO_ACCESO_HORA, kept as
 * separate nullable DateTime values.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Ultimo_accesoDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODIGO { get; set; }
        public  Nullable<global::System.DateTime> ULTIMO_ACCESO1 { get; set; }
        public  Nullable<global::System.DateTime> ULTIMO_ACCESO_HORA { get; set; }
    }
}
