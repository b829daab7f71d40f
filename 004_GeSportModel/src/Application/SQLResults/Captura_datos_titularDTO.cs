/*
 * Holds a wide record in which most values are strings, including CODINSTALACION, CODIGO, the
 * dates, TELEFONO1, TELEFONO2, CODBANCO, CODAGENCIA, DC and CUENTA, while the same members in
 * AbonadosDTO are decimals or DateTime values. Only ID, PUBLICIDAD, CODPROMOCION and FORMAPAGO are
 * typed numbers, and only INSCRITO and FECHA_CANCELACION are typed dates.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Captura_datos_titularDTO
    {
        public decimal ID { get; set; }
        public string FECHAREP { get; set; }
        public string FECHA_APLICACION { get; set; }
        /// <summary>
        /// Because CODINSTALACION and CODIGO are strings here but non-nullable decimals in
        /// AbonadosDTO, a copy across must parse them; non-numeric text such as "12A" makes
        /// decimal.Parse throw FormatException.
        /// </summary>
        public string CODINSTALACION { get; set; }
        public string CODIGO { get; set; }
        public string NUMTICKET { get; set; }
        public string TIPO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public string FECHANACIMIENTO { get; set; }
        public string DIRECCION { get; set; }
        public string CODPOSTAL { get; set; }
        public string POBLACION { get; set; }
        public string TELEFONO1 { get; set; }
        public string EMAIL { get; set; }
        public string CODCUOTA { get; set; }
        public string CODBANCO { get; set; }
        public string CODAGENCIA { get; set; }
        public string DC { get; set; }
        public string CUENTA { get; set; }
        public string SEXO { get; set; }
        public string CLAVEPAIS { get; set; }
        public string CODCONTROL { get; set; }
        public string TELEFONO2 { get; set; }
        /// <summary>
        /// PUBLICIDAD is a nullable decimal here but a string in AbonadosDTO, the reverse of most
        /// members in this class.
        /// </summary>
        public Nullable<decimal> PUBLICIDAD { get; set; }
        public Nullable<System.DateTime> INSCRITO { get; set; }
        public string MOTIVO { get; set; }
        public string CODPROFESION { get; set; }
        public string ALTABAJA { get; set; }
        public Nullable<System.DateTime> FECHA_CANCELACION { get; set; }
        public string CODIGORELACION { get; set; }
        public string SNUEVACUOTA { get; set; }
        public string VISIBLE { get; set; }
        public Nullable<decimal> CODPROMOCION { get; set; }
        /// <summary>
        /// CUENTA1 and CC are separate string members beside CUENTA, and nothing in this class
        /// links them.
        /// </summary>
        public string CUENTA1 { get; set; }
        public string CC { get; set; }
        public string NUMTARJETA { get; set; }
        public string CADUCIDADTARJETA { get; set; }
        public Nullable<decimal> FORMAPAGO { get; set; }
    }
}
