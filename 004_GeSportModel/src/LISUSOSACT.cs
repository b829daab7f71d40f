/*
 * A data-only class. IDACTIV, CODINSTALACION and CODSESION are non-nullable decimals, while MES
 * and AÑO hold text rather than numbers.
 */
using System;

namespace GeSportModel
{
    public class LISUSOSACT
    {
        public decimal IDACTIV { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public string NOMBRE { get; set; }
        public string MES { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<decimal> ASISTENCIA { get; set; }
        /// <summary>
        /// AÑO is a non-ASCII identifier, so any code that binds by property name must match the Ñ
        /// exactly.
        /// </summary>
        public string AÑO { get; set; }
    }
}
