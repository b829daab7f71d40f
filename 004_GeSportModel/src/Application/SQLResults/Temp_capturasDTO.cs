/*
 * Holds one row with two parallel sets of fields. The unsuffixed fields are all strings, while
 * their _1 counterparts use nullable decimal for the phone numbers, CODCUOTA and CODCONTROL, and
 * nullable DateTime for FECBAJA_1.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_capturasDTO
    {
        public string CODINSTALACION { get; set; }
        public string CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DIRECCION { get; set; }        
        public string CODPOSTAL { get; set; }
        public string POBLACION { get; set; }
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string CODCUOTA { get; set; }
        public string CODCONTROL { get; set; }
        public string CUENTAIBAN { get; set; }
        /// <summary>
        /// The _1 fields mirror the string fields above. Comparing TELEFONO1 with TELEFONO1_1, or
        /// CODCUOTA with CODCUOTA_1, needs a conversion because their types differ.
        /// </summary>
        public string DIRECCION_1 { get; set; }
        public string CODPOSTAL_1 { get; set; }
        public string POBLACION_1 { get; set; }
        public Nullable<decimal> TELEFONO1_1 { get; set; }
        public Nullable<decimal> TELEFONO2_1 { get; set; }
        public string EMAIL_1 { get; set; }
        public Nullable<decimal> CODCUOTA_1 { get; set; }
        public Nullable<decimal> CODCONTROL_1 { get; set; }
        public string CUENTAIBAN_1 { get; set; }
        public Nullable<System.DateTime> FECBAJA_1 { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        /// <summary>
        /// CODIGO_AB and INSTALACION are non-nullable decimals, unlike the string fields CODIGO and
        /// CODINSTALACION, and they read 0 when unset.
        /// </summary>
        public decimal CODIGO_AB { get; set; }
        public decimal INSTALACION { get; set; }
    }
}
