/*
 * Holds a denormalised incidence row. Each decimal CODxxx key sits beside its text label (TIPO,
 * LUGAR, LESION, CAUSA, CLASIFICACION), with CENTRO, USUARIO, two dates and free text. None of the
 * codes or dates can be null.
 */
using System;

namespace GeSportModel.Application.SQLResults.ListaIncidencias
{
    public  class ListaIncidenciasDTO2 {
        public  decimal CODTIPO { get; set; }
        public  string TIPO { get; set; }
        /// <summary>
        /// Both FECHA and FECHA_INSERSION are non-nullable, so a missing value shows up as
        /// DateTime.MinValue, not null.
        /// </summary>
        public  global::System.DateTime FECHA { get; set; }
        public  global::System.DateTime FECHA_INSERSION { get; set; }
        public  string CENTRO { get; set; }
        public  decimal CODLUGAR { get; set; }
        public  string LUGAR { get; set; }
        public  decimal CODLESION { get; set; }
        public  string LESION { get; set; }
        public  decimal CODCAUSA { get; set; }
        public  string CAUSA { get; set; }
        public  decimal CODCLASIFICACION { get; set; }
        public  string CLASIFICACION { get; set; }
        public  string DESCRIPCION { get; set; }
        public  string OBSERVACIONES { get; set; }
        public  string USUARIO { get; set; }
        public  decimal CODINSTALACION { get; set; }
    }
}
