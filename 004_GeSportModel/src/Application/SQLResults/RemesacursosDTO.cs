/*
 * Holds one row of plain properties. Only COBRADO, CONTADORFALTAS and RENOVACION_AUTOMATICA are
 * non-nullable decimals that read 0 until set. Every other value type is nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RemesacursosDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCURSO { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> FORMAPAGO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public decimal COBRADO { get; set; }
        public Nullable<System.DateTime> FECHACOBRO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string RECIBO { get; set; }
        public string TICKET { get; set; }
        /// <summary>
        /// ENVIADO is a nullable bool here, so it holds true, false or null rather than a number.
        /// </summary>
        public Nullable<bool> ENVIADO { get; set; }
        public Nullable<System.DateTime> FECHAINSCRIP { get; set; }
        public Nullable<decimal> CODINSTALACIONCURSILLISTA { get; set; }
        public Nullable<System.DateTime> FECHAAVISOFALTA { get; set; }
        public decimal CONTADORFALTAS { get; set; }
        public string TIPO { get; set; }
        public decimal RENOVACION_AUTOMATICA { get; set; }
    }
}
