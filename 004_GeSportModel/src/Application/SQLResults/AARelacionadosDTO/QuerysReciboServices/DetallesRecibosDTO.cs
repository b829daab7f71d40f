/*
 * Flat row combining CODIGO, APELLIDOS and NOMBRE with FECHA, NUMERO, CONDEPTO1, IMPORTE,
 * DEVOLUCION and two telephone columns.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class DetallesRecibosDTO
    {
        public Nullable<decimal> CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string NUMERO { get; set; }
        public string CONDEPTO1 { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string DEVOLUCION { get; set; }
        /// <summary>
        /// Both telephone columns are nullable decimals, so null means no number was supplied.
        /// </summary>
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
    }
}
