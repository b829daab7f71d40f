/*
 * Row pairing CODINSTALACION and ID with DNI, NOMBRE, CONCEPTO, an IMPORTE, two dates, DESCRIPCION
 * and USUARIO; its numeric and date fields are nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysRetiradasEfectivoServices
{
    public class RetiradasEfectivoDTO2
    {
        public System.Nullable<decimal> CODINSTALACION { get; set; }
        public System.Nullable<decimal> ID { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string CONCEPTO { get; set; }
        public System.Nullable<decimal> IMPORTE { get; set; }
        /// <summary>
        /// FECHAINICIO and FECHADEVOLUCION are independent nullable dates; nothing here checks
        /// their order.
        /// </summary>
        public System.Nullable<System.DateTime> FECHAINICIO { get; set; }
        public System.Nullable<System.DateTime> FECHADEVOLUCION { get; set; }
        public string DESCRIPCION { get; set; }
        public string USUARIO { get; set; }
    }
}
