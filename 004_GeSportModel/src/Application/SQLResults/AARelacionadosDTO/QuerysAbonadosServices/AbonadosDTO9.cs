/*
 * Receives one wide result row; CODINSTALACION and CODIGO are non-nullable decimals that read 0 if
 * unset, while every other numeric and date property is nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO9
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string SEXO { get; set; }
        public string PUBLICIDAD { get; set; }
        /// <summary>
        /// TIPO_DIRECCION_ES and TIPO_DIRECCION_PT are parallel text columns told apart only by
        /// their suffix, and MOTIVO_ES and MOTIVO_PT below follow the same pattern.
        /// </summary>
        public string TIPO_DIRECCION_ES { get; set; }
        public string TIPO_DIRECCION_PT { get; set; }
        public string DIRECCION { get; set; }
        public decimal? NUMERO { get; set; }
        public string RESTO_DIRECCION { get; set; }
        public string DNI { get; set; }
        public string EMAIL { get; set; }
        public decimal? CODCUOTA { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public string NOMBRE_INSTALACION { get; set; }
        public string NACIONALIDAD { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public string CODPOSTAL { get; set; }
        public string MANDATO { get; set; }
        public string CUENTAIBAN { get; set; }
        public string CODCONTROLIBAN { get; set; }
        /// <summary>
        /// CODINSTALACION_1 is a string separate from the decimal CODINSTALACION above, and this
        /// class does not keep the two in step.
        /// </summary>
        public string CODINSTALACION_1 { get; set; }
        public DateTime? FECNACIM { get; set; }
        public string CLAVEPAIS { get; set; }
        public string PROFESION { get; set; }
        public string NUMTARJETA { get; set; }
        /// <summary>
        /// CADUCIDADTARJETA is held as text rather than DateTime, so any parsing falls to callers.
        /// </summary>
        public string CADUCIDADTARJETA { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECINSERCION { get; set; }
        public DateTime? FECULTIMAMODIFICACION { get; set; }
        public DateTime? FECBAJA { get; set; }
        /// <summary>
        /// MOTIVO is a nullable decimal held beside the _ES and _PT text columns; nothing here
        /// links the number to either text.
        /// </summary>
        public decimal? MOTIVO { get; set; }
        public string MOTIVO_ES { get; set; }
        public string MOTIVO_PT { get; set; }
    }
}
