/*
 * Holds one record as get/set auto-properties with no logic, validation or derived values; only
 * CODINSTALACION and ID are non-nullable.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Preinscripciones_webDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DIRECCION { get; set; }
        /// <summary>
        /// NUMERO and PISO are strings here but nullable decimals in ListaesperaDTO, so copying
        /// between the two types needs parsing.
        /// </summary>
        public string NUMERO { get; set; }
        public string PISO { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        /// <summary>
        /// Phones are decimals, so leading zeros are lost, as in ListaesperaDTO.
        /// </summary>
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        /// <summary>
        /// Two account forms sit side by side: the decimals CODBANCO, CODAGENCIA, DC and CUENTA,
        /// and the strings CLAVEPAIS, CODCONTROLIBAN and CUENTAIBAN; nothing here keeps them in
        /// step.
        /// </summary>
        public Nullable<decimal> CODBANCO { get; set; }
        public Nullable<decimal> CODAGENCIA { get; set; }
        public Nullable<decimal> DC { get; set; }
        public Nullable<decimal> CUENTA { get; set; }
        public string TITULAR { get; set; }
        public string DNI_TITULAR { get; set; }
        public string DNI { get; set; }
        public Nullable<System.DateTime> FECHA_PREINSCRIPCION { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string PUBLICIDAD { get; set; }
        public string SEXO { get; set; }
        public Nullable<System.DateTime> FECAPLICACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string CLAVEPAIS { get; set; }
        /// <summary>
        /// CODCONTROL is a nullable decimal, while CODCONTROLIBAN is a string.
        /// </summary>
        public Nullable<decimal> CODCONTROL { get; set; }
        public string CODCONTROLIBAN { get; set; }
        public string CUENTAIBAN { get; set; }
        public Nullable<decimal> CODPROFESION { get; set; }
    }
}
