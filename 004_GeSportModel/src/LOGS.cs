/*
 * Eight settable properties and no behaviour. FECHA is the only value type, and LINEA is held as
 * text rather than as a number.
 */
using System;

namespace GeSportModel
{
    public class LOGS
    {
        /// <summary>
        /// FECHA reads DateTime.MinValue when it has not been assigned.
        /// </summary>
        public System.DateTime FECHA { get; set; }
        public string ARCHIVO { get; set; }
        public string LINEA { get; set; }
        public string METODOPADRE { get; set; }
        public string FUNCIONEXCEPCION { get; set; }
        public string INSTALACION { get; set; }
        public string USUARIO { get; set; }
        public string MENSAJE { get; set; }
    }
}
