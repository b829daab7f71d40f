/*
 * Data class keyed on ID alone. The other Column orders only rank column positions and do not join
 * the key.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RECIBOSDETALLESMAYO
    {
        [Key, Column(Order = 0)]
        public decimal? ID { get; set; }

        [Column(Order = 1)]
        [Required]
        public DateTime FECHA_EMISION { get; set; }

        [Column(Order = 2)]
        [Required]
        public decimal CODINSTALACION { get; set; }

        /// <summary>
        /// The order jumps from 2 to 4. Orders are relative, so the gap only leaves no column at
        /// position 3.
        /// </summary>
        [Column(Order = 4)]
        [Required]
        public decimal CODIGO { get; set; }

        [Column(Order = 5)]
        [Required]
        public decimal TIPO { get; set; }

        public decimal? CODIGO_TITULAR { get; set; }

        public decimal? CODEMPRESA { get; set; }

        /// <summary>
        /// Required on this string rejects null and, by default, empty or whitespace-only values.
        /// </summary>
        [Column(Order = 6)]
        [Required]
        public string NUMRECIBO { get; set; }

        public string DESCRIPCION { get; set; }

        public decimal? IMPORTE { get; set; }
    }
}
