/*
 * Holds one row. ID, FECHA_EMISION, CODINSTALACION, CODIGO and TIPO cannot be null, so an unset
 * FECHA_EMISION reads as DateTime.MinValue and an unset number reads as 0.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Recibos_detallesDTO
    {
        public decimal ID { get; set; }
        public System.DateTime FECHA_EMISION { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal TIPO { get; set; }
        public Nullable<decimal> CODIGO_TITULAR { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string NUMRECIBO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
