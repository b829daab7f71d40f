/*
 * Holds one row. FECHA, CODINSTALACION, CODCURSO and CODIGO are non-nullable and read
 * DateTime.MinValue or 0 until set. The numeric totals, TELEFONO and the two timestamps may be
 * null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ResumenfaltascursillistasDTO
    {
        public System.DateTime FECHA { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string INSTALACION { get; set; }
        public decimal CODCURSO { get; set; }
        public string CURSO { get; set; }
        public string MONITOR { get; set; }
        public decimal CODIGO { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<decimal> DIAS_CURSO { get; set; }
        public Nullable<decimal> ASISTENCIAS { get; set; }
        public Nullable<decimal> FALTAS { get; set; }
        public Nullable<decimal> TELEFONO { get; set; }
        /// <summary>
        /// EMAIL_ENVIADO is a string rather than a bool, so its values are not limited to two
        /// states.
        /// </summary>
        public string EMAIL_ENVIADO { get; set; }
        public Nullable<System.DateTime> ULTIMO_AVISO { get; set; }
        public Nullable<System.DateTime> FECHA_HORA_ENVIO { get; set; }
    }
}
