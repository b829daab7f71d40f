/*
 * Data class keyed on CODINSTALACION and the DateTime HORA, so one CODINSTALACION can hold one row
 * per distinct timestamp.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class REGULARIZACIONMATERIAL
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }

        [Key, Column(Order = 1)]
        public DateTime HORA { get; set; }

        public decimal? CODMATERIAL { get; set; }

        public string CODLIBRA { get; set; }

        public decimal? DIFERENCIA { get; set; }

        public string MOTIVO { get; set; }

        /// <summary>
        /// FECHA is nullable and sits outside the key, separate from HORA.
        /// </summary>
        public DateTime? FECHA { get; set; }

    }
}
