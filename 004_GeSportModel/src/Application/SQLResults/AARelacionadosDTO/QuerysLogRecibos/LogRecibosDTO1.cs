/*
 * A plain holder whose properties are all nullable or strings. Unlike most classes in this
 * namespace, it uses int? for ID, CODINSTALACION, CODIGO, CODDEVOLUCION, CODEMPRESA, ENVIADO and
 * IMP_DESCUENTO1. Values coming from decimal-typed fields elsewhere must be narrowed, which drops
 * any fractional part.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysLogRecibos
{
    public partial class LogRecibosDTO1
    {
        public int? ID { get; set; }
        public string ALIAS { get; set; }
        public int? CODINSTALACION { get; set; }
        public string NUMRECIBO { get; set; }
        public DateTime? FECHA { get; set; }
        public int? CODIGO { get; set; }
        public string DESCRIPCION1 { get; set; }
        public string DESCRIPCION2 { get; set; }
        public string DESCRIPCION3 { get; set; }
        /// <summary>
        /// IMPORTE1 to IMPORTE4 and IMPORTE are independent nullable fields. Nothing here computes
        /// IMPORTE from the others.
        /// </summary>
        public decimal? IMPORTE1 { get; set; }
        public decimal? IMPORTE2 { get; set; }
        public decimal? IMPORTE3 { get; set; }
        public decimal? IMPORTE { get; set; }
        public DateTime? MODIFICADO { get; set; }
        public decimal? IMPORTE4 { get; set; }
        public int? CODDEVOLUCION { get; set; }
        public int? CODEMPRESA { get; set; }
        public int? ENVIADO { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
        public string IDTRANSACCION { get; set; }
        public string MANDATO { get; set; }
        /// <summary>
        /// IMP_DESCUENTO1 is int? while the IMPORTE fields are decimal?, so it cannot hold a
        /// fractional amount.
        /// </summary>
        public int? IMP_DESCUENTO1 { get; set; }
        public DateTime? FECHAINSERCION { get; set; }
        public string AGRUPACION_RECIBO { get; set; }
        public string USUARIO { get; set; }
        public string MOVIMIENTO { get; set; }
    }
}
