/*
 * Data class whose key is all fifteen properties in Column order 0 to 14, starting with FECHA. Any
 * field that differs, even ULTIMO_AVISO, makes a distinct row.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RESUMENFALTASCURSILLISTAS
    {   [Key, Column(Order = 0)]
        public DateTime FECHA { get; set; } 
        [Key, Column(Order = 1)]
        public decimal CODINSTALACION { get; set; }      
        [Key, Column(Order = 2)]
        public string INSTALACION { get; set; }
        [Key, Column(Order = 3)]
        public decimal CODCURSO { get; set; }
        [Key, Column(Order = 4)]
        public string CURSO { get; set; }
        [Key, Column(Order = 5)]
        public string MONITOR { get; set; }
        [Key, Column(Order = 6)]
        public decimal CODIGO { get; set; }
        [Key, Column(Order = 7)]
        public string CURSILLISTA { get; set; }
        /// <summary>
        /// DIAS_CURSO, ASISTENCIAS and FALTAS are separate nullable counts. Nothing here checks
        /// that the last two add up to the first.
        /// </summary>
        [Key, Column(Order = 8)]
        public decimal? DIAS_CURSO { get; set; }
        [Key, Column(Order = 9)]
        public decimal? ASISTENCIAS { get; set; }
        [Key, Column(Order = 10)]
        public decimal? FALTAS { get; set; }
        [Key, Column(Order = 11)]
        public decimal? TELEFONO { get; set; }
        /// <summary>
        /// EMAIL_ENVIADO is a string, not a bool. ULTIMO_AVISO and FECHA_HORA_ENVIO are nullable,
        /// yet all three are key parts.
        /// </summary>
        [Key, Column(Order = 12)]
        public string EMAIL_ENVIADO { get; set; }
        [Key, Column(Order = 13)]
        public DateTime? ULTIMO_AVISO { get; set; }
        [Key, Column(Order = 14)]
        public DateTime? FECHA_HORA_ENVIO { get; set; }
    }
}
