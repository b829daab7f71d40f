/*
 * Holds a decimal ID, two decimal codes, a string CODCURSO, a required FECHA, a string ASISTENCIA
 * and an optional FECHAINTRO.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Asistencia_cursosDTO
    {
        public decimal ID { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string CODCURSO { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public string ASISTENCIA { get; set; }
        public Nullable<System.DateTime> FECHAINTRO { get; set; }
    }
}
