/*
 * Carries one record with nullable codes, name, address and contact text, CUOTA and CURSILLISTA,
 * and optional MODIFICADO and FECBAJA dates.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO19
    {
        /// <summary>
        /// Unlike most classes here, CODINSTALACION and CODIGO are nullable, so a record may carry
        /// neither key and callers must check for null before using them.
        /// </summary>
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string CUOTA { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string CURSILLISTA { get; set; }
    }
}
