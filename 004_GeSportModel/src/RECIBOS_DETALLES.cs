/*
 * Data class with the same columns as RECIBOSDETALLESMAYO, but its single key is a non-nullable
 * ID. The other Column orders set positions only.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RECIBOS_DETALLES
    {
        [Key, Column(Order = 0)]
        public decimal ID { get; set; }

        /// <summary>
        /// Required on the value-type properties cannot reject anything, because they always hold a
        /// value, such as 0 for a decimal.
        /// </summary>
        [Required]
        [Column(Order = 1)]
        public DateTime FECHA_EMISION { get; set; }

        [Required]
        [Column(Order = 2)]
        public decimal CODINSTALACION { get; set; }

        [Required]
        [Column(Order = 4)]
        public decimal CODIGO { get; set; }

        [Required]
        [Column(Order = 5)]
        public decimal TIPO { get; set; }

        public decimal? CODIGO_TITULAR { get; set; }

        public decimal? CODEMPRESA { get; set; }

        /// <summary>
        /// For NUMRECIBO, Required rejects null and, by default, empty or whitespace-only strings.
        /// </summary>
        [Required]
        [Column(Order = 6)]
        public string NUMRECIBO { get; set; }

        public string DESCRIPCION { get; set; }

        public decimal? IMPORTE { get; set; }

    }
}
