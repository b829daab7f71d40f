/*
 * Attribute-free data class with the fields of RECIBOS except IMP_DESCUENTO1 and
 * AGRUPACION_RECIBO. Every property is either nullable or a reference type.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RECIBOS_GESPORT
    {
        /// <summary>
        /// CODINSTALACION and CODEMPRESA are nullable here but not in RECIBOS. Copying a value from
        /// this class into RECIBOS therefore needs a default or a check for null.
        /// </summary>
        public decimal? CODINSTALACION { get; set; }


        public string NUMRECIBO { get; set; }


        public DateTime? FECHA { get; set; }


        public decimal? CODIGO { get; set; }


        public string DESCRIPCION1 { get; set; }


        public string DESCRIPCION2 { get; set; }


        public string DESCRIPCION3 { get; set; }


        public decimal? IMPORTE1 { get; set; }


        public decimal? IMPORTE2 { get; set; }


        public decimal? IMPORTE3 { get; set; }


        public decimal? IMPORTE { get; set; }


        public decimal? CODDEVOLUCION { get; set; }


        public decimal? CODEMPRESA { get; set; }


        public DateTime? MODIFICADO { get; set; }


        public decimal? ENVIADO { get; set; }


        public decimal? IMPORTE4 { get; set; }


        public string DESCRIPCION4 { get; set; }


        public string CODDEVOLUCIONSEPA { get; set; }


        public string IDTRANSACCION { get; set; }

        public string MANDATO { get; set; }

    }
}
