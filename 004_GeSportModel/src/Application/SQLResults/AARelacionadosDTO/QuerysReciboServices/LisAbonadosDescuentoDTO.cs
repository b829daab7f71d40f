/*
 * Row with an int CODIGO, name fields, three dates FECALTA, FECBAJA and FECALTARECIBOS, VALIDADO
 * text and three nullable amounts.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class LisAbonadosDescuentoDTO
    {
        public int CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public System.Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> FECALTARECIBOS { get; set; }
        public string VALIDADO { get; set; }

        /// <summary>
        /// IMPORTE_DESCUENTO, IMPORTE_SIN_DTO and IMPORTE are independent values; no property here
        /// derives one from the others.
        /// </summary>
        public Nullable<decimal> IMPORTE_DESCUENTO { get; set; }

        public Nullable<decimal> IMPORTE_SIN_DTO { get; set; }

        public Nullable<decimal> IMPORTE { get; set; }
    }
}
