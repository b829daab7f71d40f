/*
 * Data holder with a required decimal ID and an optional CODIGO, CODCURSO and FECHA.
 */
using System;

namespace GeSportModel
{
    public partial class WEB_BLOQUEO_CURSOS
    {
        public decimal ID { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> CODCURSO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
    }
}
