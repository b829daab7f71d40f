/*
 * Receives one result row; CODIGO and both phones are long?, CODINSTALACION and
 * CODINSTALACION_AMIGO are int?, and the three dates are nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosPromocionDTO
    {
        public int? CODINSTALACION { get; set; }
        public long? CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        /// <summary>
        /// DESCRIPCION_REMESA and DESCRIPCION are separate text columns, and PUBLICIDAD is held as
        /// a string rather than bool.
        /// </summary>
        public string DESCRIPCION_REMESA { get; set; }
        public string DESCRIPCION { get; set; }
        public DateTime? FECHA { get; set; }
        public string EMAIL { get; set; }
        public long? TELEFONO1 { get; set; }
        public long? TELEFONO2 { get; set; }
        public string PUBLICIDAD { get; set; }
        public int? CODINSTALACION_AMIGO { get; set; }
    }
}
