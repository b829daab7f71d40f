/*
 * Holds a string worker code and a date, with nullable HORAS and IMPORTE, so either may be absent.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Trabajadores_precios_pactadosDTO {
        public  string CODIGO_TRABAJADOR { get; set; }
        public  global::System.DateTime FECHA { get; set; }
        public  Nullable<decimal> HORAS { get; set; }
        public  Nullable<decimal> IMPORTE { get; set; }
    }
}
