/*
 * Holds a record whose only required member is ID_COMUNICACION; CODINSTALACION, CODIGO, FECHA,
 * MEDIO, TIPO and CONTESTADO are all nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ComunicacionesDTO
    {
        public decimal ID_COMUNICACION { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> MEDIO { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public string ASUNTO { get; set; }
        /// <summary>
        /// CONTESTADO is a nullable date, so it shows two states: null, or a set date.
        /// </summary>
        public Nullable<System.DateTime> CONTESTADO { get; set; }
    }
}
