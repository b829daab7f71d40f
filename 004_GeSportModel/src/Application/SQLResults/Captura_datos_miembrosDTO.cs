/*
 * Holds required decimal ID and POS members and string-typed CODIGO, FECHANACIMIENTO and CODCUOTA.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Captura_datos_miembrosDTO
    {
        public decimal ID { get; set; }
        public decimal POS { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public string CODIGO { get; set; }
        /// <summary>
        /// FECHANACIMIENTO and CODCUOTA are strings rather than DateTime or decimal, so any parse
        /// into typed values happens outside this class, and CODINSTALACION here is nullable.
        /// </summary>
        public string FECHANACIMIENTO { get; set; }
        public string SEXO { get; set; }
        public string CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECHA_CANCELACION { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
    }
}
