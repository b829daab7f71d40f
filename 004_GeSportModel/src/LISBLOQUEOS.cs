/*
 * Holds one row per CODIGO with name, contact strings and two dates, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISBLOQUEOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// FECHA is required and reads DateTime.MinValue when unset, while FECHA_DESBLOQUEO is
        /// nullable.
        /// </summary>
        public System.DateTime FECHA { get; set; }
        public Nullable<System.DateTime> FECHA_DESBLOQUEO { get; set; }
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string BLOQUEADO { get; set; }
        public string APELLIDOS { get; set; }
    }
}
