/*
 * Data class keyed on CODINSTALACION, CODEMPRESA and FECHA, allowing one nullable SALDO per pair
 * and timestamp.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class SALDOSEMPRESAS
    {
        /// <summary>
        /// Required on these value-type key parts cannot fail, since each always holds a value.
        /// </summary>
        [Key, Column(Order = 0)]
        [Required]
        public decimal CODINSTALACION { get; set; }
        [Key, Column(Order = 1)]
        [Required]
        public decimal CODEMPRESA { get; set; }
        [Key, Column(Order = 2)]
        [Required]
        public DateTime FECHA { get; set; }

        public decimal? SALDO { get; set; }
    }
}
