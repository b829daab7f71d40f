/*
 * Data class keyed by four columns in Column order, so a row is identified only when
 * CODINSTALACION, CODIGO, NUMRECIBO and FECHA all match.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{    
    public class RECIBOSRECT
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }
        [Key, Column(Order = 1)]
        public decimal CODIGO { get; set; }
        [Key, Column(Order = 2)]
        public string NUMRECIBO { get; set; }
        /// <summary>
        /// FECHA is a nullable DateTime but is still part of the key, and its comparison includes
        /// the time of day.
        /// </summary>
        [Key, Column(Order = 3)]
        public DateTime? FECHA { get; set; }

        public decimal? CODUSUARIO { get; set; }
        public decimal?  IDMOTIV{ get; set; }
    }
}
