/*
 * Holds one record with required FECHA, IDACTIV, CODINSTALACION, IDMONITOR and FECHAINSERCION, and
 * nullable ASISTENCIA, CODUSUARIO and FECHAINTRO. An unset required date reads as
 * DateTime.MinValue.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class UsosDTO {
        public  global::System.DateTime FECHA { get; set; }
        public  decimal IDACTIV { get; set; }
        public  decimal CODINSTALACION { get; set; }
        public  Nullable<decimal> ASISTENCIA { get; set; }
        public  decimal IDMONITOR { get; set; }
        public  Nullable<decimal> CODUSUARIO { get; set; }
        public  Nullable<global::System.DateTime> FECHAINTRO { get; set; }
        public  global::System.DateTime FECHAINSERCION { get; set; }
    }
}
