/*
 * Row identified by CODINSTALACION and ID, with DNI, APELLIDOS, NOMBRE and ABONO text and a
 * nullable FECHA_INSCRIPCION.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPreinscripciones_webServices
{
    public class Preinscripciones_web2DTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string DNI { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// ABONO is kept as text rather than a number.
        /// </summary>
        public string ABONO { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
    }
}
