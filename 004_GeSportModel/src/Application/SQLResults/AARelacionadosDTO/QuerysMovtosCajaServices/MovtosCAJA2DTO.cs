/*
 * Holds several plain data classes with public get/set properties and no logic, sharing fields
 * such as NUMTICKET, CODEMPRESA, IMPORTE and TPV. CODEMPRESA is a non-nullable decimal in
 * MovtosCaja3DTO, MovtosCaja4DTO and MovtosCajaPagos_WebDTO but decimal? in the others.
 * IDTRANSACCION here is decimal?, while MovtosCajasAbonados1DTO keeps it as a string. Copying
 * between these classes therefore needs explicit conversion and null handling.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCajaServices
{
    public partial class MovtosCAJA2DTO
    {
        public decimal APUNTE { get; set; }
        public decimal? CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        /// <summary>
        /// CANTIDAD, PRECIO and IMPORTE are separate nullable fields. Nothing here ties IMPORTE to
        /// CANTIDAD times PRECIO.
        /// </summary>
        public decimal? CANTIDAD { get; set; }
        public decimal? PRECIO { get; set; }
        public decimal? IMPORTE { get; set; }
        /// <summary>
        /// FECHA is non-nullable, so an unset value reads DateTime.MinValue.
        /// </summary>
        public DateTime FECHA { get; set; }
        public decimal? CODIGO { get; set; }
    }

    public partial class MovtosCaja3DTO
    {
        /// <summary>
        /// NUMTICKET is a string in these classes, while MovtosComprasLisPagosCajaDTO holds
        /// NumTicket as decimal?.
        /// </summary>
        public string NUMTICKET { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
    }

    public partial class MovtosCaja4DTO
    {
        public string NUMTICKET { get; set; }
        public DateTime FECHA { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string RECIBODEVOL { get; set; }
    }
    
    public class MovtosCajaAbonados2DTO
    {
        public decimal? CODEMPRESA { get; set; }
        public decimal? IMPORTE { get; set; }
        public decimal? IDTRANSACCION { get; set; }
        public string NUMTARJETA { get; set; }
        public string OBSERVACIONES { get; set; }
        /// <summary>
        /// CADUCIDADTARJETA is held as a string, so no date checking or parsing happens here.
        /// </summary>
        public string CADUCIDADTARJETA { get; set; }
        public string TIPO { get; set; }
        public string TPV { get; set; }
        public string CUENTAIBAN { get; set; }
        public decimal? CODIGORELACION { get; set; }
    }

    public class MovtosCajaAbonadosDTO
    {
        public decimal? CodEmpresa { get; set; }
        /// <summary>
        /// Suma is nullable, so a null Suma and a 0 Suma remain distinct values.
        /// </summary>
        public decimal? Suma { get; set; }
        public string CuentaIban { get; set; }
        public decimal? CodRelacion { get; set; }
    }

    public partial class MovtosCajaDetallesVentasDTO
    {
        public decimal? CODINSTALACION { get; set; }
        public decimal? CODUSUARIO { get; set; }
        public DateTime? FECHA { get; set; }
        public string NUMTICKET { get; set; }
        public decimal? CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? CANTIDAD { get; set; }
        public decimal? IMPORTE { get; set; }
        public decimal? CODEMPRESA { get; set; }
        public decimal? CODIGO { get; set; }
        /// <summary>
        /// HORA is a DateTime? of its own beside FECHA, and this class does not combine the two.
        /// </summary>
        public DateTime? HORA { get; set; }
        public string TPV { get; set; }
        /// <summary>
        /// CODCAJA is int? while the other codes in this class are decimal?.
        /// </summary>
        public int? CODCAJA { get; set; }
        public string NOMBRECAJA { get; set; }
        public string NOMBREEMPRESA { get; set; }
        public string NOMBREUSUARIO { get; set; }
    }

    public partial class MovtosCajaPagos_WebDTO
    {
        public DateTime? HORA { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? IMPORTE { get; set; }
        public string NUMTICKET { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string TPV { get; set; }
        public decimal APUNTE { get; set; }
        public decimal? CODDEPARTAMENTO { get; set; }
        public decimal? CODCONCEPTO { get; set; }
    }

    public class MovtosCajaTotalVentasDTO
    {
        /// <summary>
        /// TotalVentas is nullable, so an absent total can be carried as null rather than 0.
        /// </summary>
        public decimal? TotalVentas { get; set; }
    }
}
