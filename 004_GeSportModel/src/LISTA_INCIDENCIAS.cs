/*
 * Holds one settable record and has no behaviour. CODINSTALACION, USUARIO_CREADOR and the five
 * CODTIPO-to-CODLUGAR codes are non-nullable decimals, so an instance that was never filled in
 * reads 0 for each of them, not null.
 */
using System;

namespace GeSportModel
{
    public class LISTA_INCIDENCIAS
    {
        public decimal CODINSTALACION { get; set; }
        /// <summary>
        /// FECHA_INCIDENCIA may be null. FECHA_INSERSION is a plain DateTime and reads
        /// DateTime.MinValue until it is assigned.
        /// </summary>
        public Nullable<System.DateTime> FECHA_INCIDENCIA { get; set; }
        public System.DateTime FECHA_INSERSION { get; set; }
        public decimal USUARIO_CREADOR { get; set; }
        public decimal CODTIPO { get; set; }
        public decimal CODCLASIFICACION { get; set; }
        public decimal CODCAUSA { get; set; }
        public decimal CODLESION { get; set; }
        public decimal CODLUGAR { get; set; }
        public string DESCRIPCION { get; set; }
        public string OBSERVACIONES { get; set; }
        /// <summary>
        /// USUARIO_ULTIMA_MODIFICACION and FECHA_MODIFICACION are both nullable, and nothing here
        /// requires them to be set together.
        /// </summary>
        public Nullable<decimal> USUARIO_ULTIMA_MODIFICACION { get; set; }
        public Nullable<System.DateTime> FECHA_MODIFICACION { get; set; }
        public string URL { get; set; }
    }
}
