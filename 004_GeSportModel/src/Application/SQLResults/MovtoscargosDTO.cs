/*
 * Get/set record whose first four members are non-nullable, so when unset they read 0 or
 * DateTime.MinValue.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MovtoscargosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public decimal APUNTE { get; set; }
        public Nullable<decimal> CODCARGO { get; set; }
        public Nullable<decimal> NUMTAQUILLA { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        /// <summary>
        /// RECIBO is a string here, while Max_ultreciboDTO holds RECIBO as a nullable decimal.
        /// </summary>
        public string RECIBO { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
    }
}
