/*
 * Row with NUMRECIBO, FECHA, four numbered amounts IMPORTE1 to IMPORTE4 plus IMPORTE, a nullable
 * CODDEVOLUCION, CODEMPRESA and MOTIVODEVOLUCION text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class GetRecibosRemesa
    {
        public string NUMRECIBO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> IMPORTE1 { get; set; }
        public Nullable<decimal> IMPORTE2 { get; set; }
        public Nullable<decimal> IMPORTE3 { get; set; }
        public Nullable<decimal> IMPORTE4 { get; set; }
        /// <summary>
        /// IMPORTE is a separate value; nothing in this class computes it from IMPORTE1 to
        /// IMPORTE4.
        /// </summary>
        public Nullable<decimal> IMPORTE { get; set; }
        public System.Nullable<decimal> CODDEVOLUCION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
    }
}
