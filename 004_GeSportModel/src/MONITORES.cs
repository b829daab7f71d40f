/*
 * A settable record with two required decimal codes and a NOMBRE string.
 */
using System;

namespace GeSportModel
{
    public class MONITORES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODMONITOR { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// ENVIADO and VISIBLE are nullable bools, so each can be true, false or null.
        /// </summary>
        public Nullable<bool> ENVIADO { get; set; }
        public Nullable<bool> VISIBLE { get; set; }
    }
}
