/*
 * Data holder in which FECHA, IDACTIV, CODINSTALACION, IDMONITOR and FECHAINSERCION are required.
 * ASISTENCIA, CODUSUARIO and FECHAINTRO are optional.
 */
using System;

namespace GeSportModel
{
    public partial class USOS
    {
        public System.DateTime FECHA { get; set; }
        public decimal IDACTIV { get; set; }
        public decimal CODINSTALACION { get; set; }
        public Nullable<decimal> ASISTENCIA { get; set; }
        public decimal IDMONITOR { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public Nullable<System.DateTime> FECHAINTRO { get; set; }
        public System.DateTime FECHAINSERCION { get; set; }
    }
}
