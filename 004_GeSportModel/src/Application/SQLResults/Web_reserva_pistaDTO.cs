/*
 * Holds required ID, ID_PISTA_INSTALACION and CODINSTALACION decimals and a nullable
 * CODIGO_ABONADO. Name, contact and address fields follow, then ILUMINACION as a string, two
 * nullable dates and CONFIRMADO.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Web_reserva_pistaDTO {
        public  decimal ID { get; set; }
        public  decimal ID_PISTA_INSTALACION { get; set; }
        public  decimal CODINSTALACION { get; set; }
        /// <summary>
        /// Because this is nullable, a row can carry NOMBRE, DNI and the other personal fields
        /// without any CODIGO_ABONADO.
        /// </summary>
        public  Nullable<decimal> CODIGO_ABONADO { get; set; }
        public  string NOMBRE { get; set; }
        public  string APELLIDOS { get; set; }
        public  Nullable<decimal> TELEFONO { get; set; }
        public  string DNI { get; set; }
        public  string EMAIL { get; set; }
        public  Nullable<global::System.DateTime> FECHA_NACIMIENTO { get; set; }
        public  string DIRECCION { get; set; }
        public  string POBLACION { get; set; }
        public  Nullable<decimal> CODPROVINCIA { get; set; }
        public  string SEXO { get; set; }
        public  string ILUMINACION { get; set; }
        public  Nullable<global::System.DateTime> FECHA_RESERVA { get; set; }
        public  Nullable<global::System.DateTime> FECHA { get; set; }
        /// <summary>
        /// CONFIRMADO is a nullable decimal, not a bool, so null and 0 are different states.
        /// </summary>
        public  Nullable<decimal> CONFIRMADO { get; set; }
    }
}
