/*
 * Row of a nullable CODIGO, NOMBRE, APELLIDOS, the MODIFICADO and FECHA dates, int telephones, a
 * decimal TIMPORTE and an int NRECIBOS.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class LisRecibosDevueltosDTO
    {

        public Nullable<decimal> CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
        /// <summary>
        /// Nullable int telephones hold values only up to 2,147,483,647.
        /// </summary>
        public Nullable<int> TELEFONO1 { get; set; }
        public Nullable<int> TELEFONO2 { get; set; }
        public System.Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> TIMPORTE { get; set; }
        public Nullable<int> NRECIBOS { get; set; }


    }
}
