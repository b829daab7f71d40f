/*
 * Uses the same nullable layout as USOS1, plus a MENSAJE string. Only FECHAINSERCION is required,
 * so if it is never set it reads DateTime.MinValue.
 */
using System;

namespace GeSportModel
{
    public partial class USOS_LOG
    {
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> IDACTIV { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> ASISTENCIA { get; set; }
        public Nullable<decimal> IDMONITOR { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public Nullable<System.DateTime> FECHAINTRO { get; set; }
        public System.DateTime FECHAINSERCION { get; set; }
        public string MENSAJE { get; set; }
    }
}
