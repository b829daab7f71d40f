/*
 * Data class keyed on CODINSTALACION and FECHA. FECHA compares with its time, so entries at 10:00
 * and 10:01 on the same day for one CODINSTALACION are separate rows.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class REGULARIZACION
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }

        [Key, Column(Order = 1)]
        public DateTime FECHA { get; set; }

        public decimal? DIFERENCIAIMPORTE { get; set; }

        public decimal? DIFERENCIACANTIDAD { get; set; }

        public string EXPLICACION { get; set; }
    }
}
