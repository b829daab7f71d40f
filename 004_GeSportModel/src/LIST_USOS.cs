/*
 * A flat settable record with no logic. FECHA is the only value-type member that cannot hold null,
 * so it reads DateTime.MinValue until it is assigned.
 */
using System;

namespace GeSportModel
{
    public class LIST_USOS
    {
        public Nullable<decimal> CODSESION { get; set; }
        public string NOMBRE { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string ACTNOMBRE { get; set; }
        public Nullable<decimal> ASISTENCIA { get; set; }
        public Nullable<decimal> AREA { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public string ALIAS { get; set; }
        /// <summary>
        /// FECHA2 is a second, nullable date kept beside FECHA. The class does not relate the two.
        /// </summary>
        public Nullable<System.DateTime> FECHA2 { get; set; }
    }
}
