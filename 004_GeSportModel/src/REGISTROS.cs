/*
 * Data class whose key is all seven properties in Column order 0 to 6. Two rows differ if any one
 * value differs, URL included.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class REGISTROS 
    {
        [Key, Column(Order = 0)]
        public decimal? ID { get; set; }

        [Key, Column(Order = 1)]
        [Required]
        public DateTime FECHA { get; set; }

        [Key, Column(Order = 2)]
        [Required]
        public decimal CODINSTALACION { get; set; }

        [Key, Column(Order = 3)]
        [Required]
        public decimal CODIGO { get; set; }

        /// <summary>
        /// The three string key parts carry Required, which rejects null, empty and whitespace-only
        /// strings by default.
        /// </summary>
        [Key, Column(Order = 4)]
        [Required]
        public string TIPO { get; set; }

        [Key, Column(Order = 5)]
        [Required]
        public string TIPO_SUBIDA { get; set; }

        [Key, Column(Order = 6)]
        [Required]
        public string URL { get; set; }
    }
}
