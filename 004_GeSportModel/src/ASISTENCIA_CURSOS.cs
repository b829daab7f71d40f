/*
 * Stores one ASISTENCIA text value under a decimal ID for a CODCURSO and CODIGO at an installation
 * on a required FECHA. FECHAINTRO is optional.
 */
using System;

namespace GeSportModel
{
    public class ASISTENCIA_CURSOS
    {
        public decimal ID { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODCURSO { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public string ASISTENCIA { get; set; }
        public Nullable<System.DateTime> FECHAINTRO { get; set; }
    }
}
