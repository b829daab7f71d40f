/*
 * Carries one row of company data as flat properties with no behaviour. CODINSTALACION and
 * CODEMPRESA are plain decimals, every other numeric member is Nullable<decimal>, and all text
 * members are strings. The using System directive is needed for the Nullable<decimal> spelling.
 */
using System;

namespace GeSportModel.Application.ViewDTOs.Empresas
{
    public class EmpresasDTO
    {
        /// <summary>
        /// CODINSTALACION and CODEMPRESA are not nullable, so they default to 0 when unset, whereas
        /// the Nullable&lt;decimal&gt; members default to null.
        /// </summary>
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string NOMBRE { get; set; }
        public string NIF { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        public Nullable<decimal> CODPROVINCIA { get; set; }
        public Nullable<decimal> ULTRECIBO { get; set; }
        public Nullable<decimal> ULTTICKET { get; set; }
        /// <summary>
        /// Both phone members are numeric here, not strings, so any text formatting of them happens
        /// outside this type.
        /// </summary>
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public Nullable<decimal> IVAABONOS { get; set; }
        /// <summary>
        /// PORCENIVA1 to PORCENIVA3 are three separate numbered properties, not a collection.
        /// </summary>
        public Nullable<decimal> PORCENIVA1 { get; set; }
        public Nullable<decimal> PORCENIVA2 { get; set; }
        public Nullable<decimal> PORCENIVA3 { get; set; }
        public Nullable<decimal> SUFIJO { get; set; }
        public Nullable<decimal> CPTORECIBOSDV { get; set; }
        public string REPRESENTANTE { get; set; }
        public string DNI { get; set; }
        public string REGIMEN { get; set; }
        public string NUMEROCOTIZACION { get; set; }
        public string ACTIVIDADECONOMICA { get; set; }
        public Nullable<decimal> ULTTICKETCOMPRA { get; set; }
        public Nullable<decimal> SALDO { get; set; }
        public string LETRAS { get; set; }
        public Nullable<decimal> BANCOREMESA { get; set; }
        public Nullable<decimal> BANCOTPV { get; set; }
        /// <summary>
        /// The identifier AÑO uses a non-ASCII letter, which C# allows, and any code that maps
        /// properties by name must spell it exactly.
        /// </summary>
        public Nullable<decimal> AÑO { get; set; }
        public Nullable<decimal> CPTOBAJASIMPAGO { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> CPTOCOMISION { get; set; }
        public string SERIE { get; set; }
        public Nullable<decimal> ULTFACTURA { get; set; }
        public string REGISTRO { get; set; }
        public string SWIFT { get; set; }
        public string CONTROL { get; set; }
        public string CD { get; set; }
        public Nullable<decimal> ULTDEVOLUCION { get; set; }
        public Nullable<decimal> CONCEPTO_ALTAS { get; set; }
        public Nullable<decimal> CONCEPTO_CURSO { get; set; }
        public Nullable<decimal> CONCEPTO_ALQUILER { get; set; }
        public Nullable<decimal> BANCO_WEB { get; set; }
        public string CODIGO_COMERCIO { get; set; }
        public string CLAVE_COMERCIO { get; set; }
        public Nullable<decimal> TERMINAL { get; set; }
        public Nullable<decimal> BANCOTRANSFERENCIA { get; set; }
    }

}
