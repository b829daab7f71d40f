/*
 * Carries one record's values as independent get/set auto-properties, with no logic, checks or
 * coupling between them; callers fill and read it directly.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class ListaesperaDTO
    {
        /// <summary>
        /// CODINSTALACION and CODIGOESPERA are non-nullable decimals, so an unassigned instance
        /// reads 0 for both rather than null.
        /// </summary>
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGOESPERA { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        /// <summary>
        /// Phone values are held as decimals, so leading zeros in a digit string are not kept: 0612
        /// reads back as 612.
        /// </summary>
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string DNI { get; set; }
        public string EMAIL { get; set; }
        public Nullable<System.DateTime> FECSOLICITUD { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<decimal> CODPROVINCIA { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
        /// <summary>
        /// The IBAN-related values are three separate strings, and nothing here joins or checks
        /// them.
        /// </summary>
        public string CLAVEPAIS { get; set; }
        public string CODCONTROLIBAN { get; set; }
        public string CUENTAIBAN { get; set; }
        public string EXABONADO { get; set; }
        public string TITULAR { get; set; }
        public string SEXO { get; set; }
        public string PUBLICIDAD { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<decimal> TIPO_DIRECCION { get; set; }
        public Nullable<decimal> PISO { get; set; }
        public string PUERTA { get; set; }
        public Nullable<decimal> NUMERO { get; set; }
        public string RESTO_DIRECCION { get; set; }
    }
}
