/*
 * Data class whose key spans all eight properties in Column order 0 to 7. A change to any field,
 * including a phone number, gives a different key.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RESUMENBAJASPREVISTASPORIMPAGO
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }
        [Key, Column(Order = 1)]
        public decimal CODIGO { get; set; }
        [Key, Column(Order = 2)]
        public string NOMBRE { get; set; }
        [Key, Column(Order = 3)]
        public string APELLIDOS { get; set; }
        [Key, Column(Order = 4)]
        public DateTime FECALTA { get; set; }
        /// <summary>
        /// TELEFONO1 and TELEFONO2 are nullable but are still key parts.
        /// </summary>
        [Key, Column(Order = 5)]
        public decimal? TELEFONO1 { get; set; }
        [Key, Column(Order = 6)]
        public decimal? TELEFONO2 { get; set; }
        [Key, Column(Order = 7)]
        public DateTime FECHA_INSERCION { get; set; }
}
}
