/*
 * Pairs a string CODIGO_PRODUCTOR with one required DateTime FECHA.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Trabajadores_dias_efectivosDTO {
        public  string CODIGO_PRODUCTOR { get; set; }
        public  global::System.DateTime FECHA { get; set; }
    }
}
