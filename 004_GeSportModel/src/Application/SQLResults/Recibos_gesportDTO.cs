/*
 * Holds one row in which every value type is nullable, so each field can hold a missing value. It
 * shares most names with RecibosDTO but lacks IMPORTE5, DESCRIPCION5, IMP_DESCUENTO1,
 * AGRUPACION_RECIBO and NUMTICKET_NAV. Unlike in RecibosDTO, CODINSTALACION and CODEMPRESA may be
 * null here.
 */
using System;


namespace GeSportModel.Application.SQLResults
{
    public class Recibos_gesportDTO
    {    
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NUMRECIBO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string DESCRIPCION1 { get; set; }
        public string DESCRIPCION2 { get; set; }
        public string DESCRIPCION3 { get; set; }
        public Nullable<decimal> IMPORTE1 { get; set; }
        public Nullable<decimal> IMPORTE2 { get; set; }
        public Nullable<decimal> IMPORTE3 { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> CODDEVOLUCION { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> IMPORTE4 { get; set; }
        public string DESCRIPCION4 { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
        public string IDTRANSACCION { get; set; }
        public string MANDATO { get; set; }
    }
}
