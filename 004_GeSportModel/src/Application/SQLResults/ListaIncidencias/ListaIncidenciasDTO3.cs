/*
 * Holds incidence codes without their labels, two non-nullable dates, DESCRIPCION, OBSERVACIONES
 * and URL. Unlike Lista_incidenciasDTO, it has no installation, creator or modification fields.
 */
using System;

namespace GeSportModel.Application.SQLResults.ListaIncidencias
{
    public  class ListaIncidenciasDTO3 {
        public  decimal CODTIPO { get; set; }
        public  global::System.DateTime FECHA_INCIDENCIA { get; set; }
        public  global::System.DateTime FECHA_INSERSION { get; set; }
        public  decimal CODLUGAR { get; set; }
        public  decimal CODLESION { get; set; }
        public  decimal CODCAUSA { get; set; }
        public  decimal CODCLASIFICACION { get; set; }
        public  string DESCRIPCION { get; set; }
        public  string OBSERVACIONES { get; set; }
        public  string URL { get; set; }
    }
}
