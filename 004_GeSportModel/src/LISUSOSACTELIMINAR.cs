/*
 * Has the same members and types as LISUSOSACT except AÑO, so copying a LISUSOSACT into this class
 * drops that value.
 */
using System;

namespace GeSportModel
{
    public class LISUSOSACTELIMINAR
    {
        public decimal IDACTIV { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// MES is a string, and no format or range check is applied to it here.
        /// </summary>
        public string MES { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<decimal> ASISTENCIA { get; set; }
    }
}
