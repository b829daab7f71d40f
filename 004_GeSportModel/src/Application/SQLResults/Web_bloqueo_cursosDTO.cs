/*
 * Holds a required decimal ID with nullable CODIGO, CODCURSO and FECHA, so a row may lack any of
 * them.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Web_bloqueo_cursosDTO {
        public  decimal ID { get; set; }
        public  Nullable<decimal> CODIGO { get; set; }
        public  Nullable<decimal> CODCURSO { get; set; }
        public  Nullable<global::System.DateTime> FECHA { get; set; }
    }
}
