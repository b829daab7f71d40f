/*
 * Carries required decimal CODINSTALACION and CODIGO, name, EMAIL and DESCRIPCION text, two
 * optional dates and two optional phone numbers.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO17
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        /// <summary>
        /// FECHA_DESBLOQUEO also appears, with the same nullable DateTime type, in
        /// BloqueosMotivosBloqueosDTO.
        /// </summary>
        public Nullable<System.DateTime> FECHA_DESBLOQUEO { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
