/*
 * Holds a CODSUPERA string, two required decimal codes, nullable CODCUOTA and CODIGORELACION
 * decimals, and a set of string members ending in two email fields.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Evdevik_titularDTO
    {
        public string CODSUPERA { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public string NUMTARJETA { get; set; }
        public string CADUCIDADTARJETA { get; set; }
        public string CUENTAIBAN { get; set; }
        /// <summary>
        /// CODCONTROL is a string here but a nullable decimal in AbonadosDTO, so a value copied
        /// across needs parsing, while CLAVEPAIS is a string in both.
        /// </summary>
        public string CODCONTROL { get; set; }
        public string CLAVEPAIS { get; set; }
        public string EMAIL { get; set; }
        public string EMAILTITULAR { get; set; }
    }
}
