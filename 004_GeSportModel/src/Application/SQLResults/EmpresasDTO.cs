
/*
 * Holds one row for a CODEMPRESA within a CODINSTALACION, both non-nullable. Every other property
 * is a nullable decimal or a string, so an unset instance reads 0 for those two and null
 * everywhere else.
 */
namespace GeSportModel.Application.SQLResults
{
    public class EmpresasDTO
    {

        public decimal CODINSTALACION { get; set; }

        public decimal CODEMPRESA { get; set; }

        public string NOMBRE { get; set; }

        public string NIF { get; set; }

        public string DIRECCION { get; set; }

        public string POBLACION { get; set; }

        public string CODPOSTAL { get; set; }

        public decimal? CODPROVINCIA { get; set; }

        /// <summary>
        /// ULTRECIBO, ULTTICKET, ULTTICKETCOMPRA, ULTFACTURA and ULTDEVOLUCION are separate
        /// nullable decimals; nothing here ties them together or increments them.
        /// </summary>
        public decimal? ULTRECIBO { get; set; }

        public decimal? ULTTICKET { get; set; }

        public decimal? TELEFONO1 { get; set; }

        public decimal? TELEFONO2 { get; set; }

        public decimal? IVAABONOS { get; set; }

        /// <summary>
        /// PORCENIVA1 to PORCENIVA3 are three independent nullable decimals, and nothing here
        /// limits their range.
        /// </summary>
        public decimal? PORCENIVA1 { get; set; }

        public decimal? PORCENIVA2 { get; set; }

        public decimal? PORCENIVA3 { get; set; }

        public decimal? SUFIJO { get; set; }

        public decimal? CPTORECIBOSDV { get; set; }

        public string REPRESENTANTE { get; set; }

        public string DNI { get; set; }

        public string REGIMEN { get; set; }

        public string NUMEROCOTIZACION { get; set; }

        public string ACTIVIDADECONOMICA { get; set; }

        public decimal? ULTTICKETCOMPRA { get; set; }

        public decimal? SALDO { get; set; }

        public string LETRAS { get; set; }

        public decimal? BANCOREMESA { get; set; }

        public decimal? BANCOTPV { get; set; }

        /// <summary>
        /// AÑO uses a non-ASCII letter, which C# allows in identifiers, so any code or mapping that
        /// names it must spell it exactly.
        /// </summary>
        public decimal? AÑO { get; set; }

        public decimal? CPTOBAJASIMPAGO { get; set; }

        public decimal? ENVIADO { get; set; }

        public decimal? CPTOCOMISION { get; set; }

        public string SERIE { get; set; }

        public decimal? ULTFACTURA { get; set; }

        public string REGISTRO { get; set; }

        public string SWIFT { get; set; }

        public string CONTROL { get; set; }

        public string CD { get; set; }

        public decimal? ULTDEVOLUCION { get; set; }

        /// <summary>
        /// CONCEPTO_ALTAS, CONCEPTO_CURSO and CONCEPTO_ALQUILER are nullable decimals, like the
        /// CPTO properties above.
        /// </summary>
        public decimal? CONCEPTO_ALTAS { get; set; }

        public decimal? CONCEPTO_CURSO { get; set; }

        public decimal? CONCEPTO_ALQUILER { get; set; }

        public decimal? BANCO_WEB { get; set; }

        public string CODIGO_COMERCIO { get; set; }

        public string CLAVE_COMERCIO { get; set; }

        public decimal? TERMINAL { get; set; }

        public decimal? BANCOTRANSFERENCIA { get; set; }

        public string URL_WS_NAV { get; set; }
    }
}
