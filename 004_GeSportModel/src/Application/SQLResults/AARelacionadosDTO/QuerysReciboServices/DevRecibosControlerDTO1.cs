/*
 * Row of CODINSTALACION, name fields, CODIGO, two telephones, NumRecibo, a numeric CodDevolucion
 * with its SEPA text code, and a nullable Modificado date.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class DevRecibosControlerDTO1
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public decimal CODIGO { get; set; }
        /// <summary>
        /// The telephones are non-nullable decimals here, so they read 0 when absent.
        /// </summary>
        public decimal TELEFONO1 { get; set; }
        public decimal TELEFONO2 { get; set; }
        public string NumRecibo { get; set; }
        public decimal CodDevolucion { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
        public Nullable<System.DateTime> Modificado { get; set; }
    }
}
