/*
 * Data class with no key or column attributes. Only CODUSUARIO is nullable, so FECHA holds
 * DateTime.MinValue on a new instance until it is set.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RECIBOSREMESABLES
    { 
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public decimal? CODUSUARIO { get; set; }
        public DateTime FECHA { get; set; }
    }
}
