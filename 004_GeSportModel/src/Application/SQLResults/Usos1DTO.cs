/*
 * Mirrors UsosDTO, except that every field is nullable apart from FECHAINSERCION. So FECHA,
 * IDACTIV, CODINSTALACION and IDMONITOR may be null here but not there.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Usos1DTO {
        public  Nullable<global::System.DateTime> FECHA { get; set; }
        public  Nullable<decimal> IDACTIV { get; set; }
        public  Nullable<decimal> CODINSTALACION { get; set; }
        public  Nullable<decimal> ASISTENCIA { get; set; }
        public  Nullable<decimal> IDMONITOR { get; set; }
        public  Nullable<decimal> CODUSUARIO { get; set; }
        public  Nullable<global::System.DateTime> FECHAINTRO { get; set; }
        public  global::System.DateTime FECHAINSERCION { get; set; }
    }
}
