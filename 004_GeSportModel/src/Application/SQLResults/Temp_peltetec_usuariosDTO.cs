/*
 * Holds a user with string member code, names, postal code, email, sex and PUBLIC_ID. TELEFONO1 is
 * a nullable decimal, so leading zeros or a plus sign cannot be kept.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Temp_peltetec_usuariosDTO {
        public  string CODIGO_SOCIO { get; set; }
        public  string NOMBRE { get; set; }
        public  string APELLIDOS { get; set; }
        public  Nullable<decimal> TELEFONO1 { get; set; }
        public  string CODPOSTAL { get; set; }
        public  string PASSWORD { get; set; }
        public  string EMAIL { get; set; }
        public  string SEXO { get; set; }
        public  Nullable<global::System.DateTime> FECNACIM { get; set; }
        public  string PUBLIC_ID { get; set; }
    }
}
