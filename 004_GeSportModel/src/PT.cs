/*
 * Plain data class whose single-column key is ID. Every other property is nullable, so a row can
 * exist with only ID set.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class PT
    {
        /// <summary>
        /// ID is a non-nullable decimal, so a new instance has key 0 until it is assigned.
        /// </summary>
        [Key, Column(Order = 0)]
        public decimal ID { get; set; }

        public decimal? CODINSTALACION { get; set; }
        public decimal? CODIGO { get; set; }
        public String NUMTICKET { get; set; }
        public decimal? MINUTOSCOMPRADOS { get; set; }
        public decimal? MINUTOSPENDIENTES { get; set; }
        public decimal? CODMONITOR { get; set; }
        public String MONITOR { get; set; }
        public bool? FINALIZADO { get; set; }
        public DateTime? FECHA { get; set; }
        public decimal? CODEMPRESA { get; set; }
        public decimal? CODCONCEPTO { get; set; }
        public DateTime? FECHA2 { get; set; }
    }
}
