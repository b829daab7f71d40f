/*
 * Holds several plain holders with no logic. MovtosComprasDTO2 and MovtosComprasLisPagosCajaDTO
 * carry per-entry fields, SalidasABancoDTO holds a dated amount with NOMBRE, and three Total
 * classes each wrap a single nullable decimal.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosComprasServices
{
    public partial class MovtosComprasDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? IMPORTE { get; set; }
        public DateTime? FECHA { get; set; }
    }

    public partial class MovtosComprasLisPagosCajaDTO
    {
        /// <summary>
        /// Mixed-case names such as CodInstalacion and Fecha sit beside upper-case ones such as
        /// DESCRIPCIONCONCEPTO. Case-sensitive mapping must follow each name as written.
        /// </summary>
        public decimal? CodInstalacion { get; set; }
        public DateTime? Fecha { get; set; }
        /// <summary>
        /// NumTicket is decimal? here, while the MovtosCaja classes hold NUMTICKET as a string.
        /// </summary>
        public decimal? NumTicket { get; set; }
        public decimal? CodConcepto { get; set; }
        public string DESCRIPCIONCONCEPTO { get; set; }
        public string Descripcion { get; set; }
        public string CODPROVEEDOR { get; set; }
        public string NOMBREPROVEEDOR { get; set; }
        public decimal? Importe { get; set; }
        public decimal? CodEmpresa { get; set; }
        public string NOMBREEMPRESA { get; set; }
        public DateTime? Hora { get; set; }
    }

    public partial class MovtosComprasTotalIngresosDTO
    {
        public decimal? TotalIngresos { get; set; }
    }

    public partial class MovtosComprasTotalTPVDTO
    {
        public decimal? TotalTPV { get; set; }
    }

    public partial class MovtosComprasTotalComprasDTO
    {
        public decimal? TotalCompras { get; set; }
    }

    public partial class SalidasABancoDTO
    {
        /// <summary>
        /// CODINSTALACION is int? here but a non-nullable decimal in MovtosComprasDTO2, so
        /// converting between them needs a cast and a rule for null.
        /// </summary>
        public int? CODINSTALACION { get; set; }
        public DateTime? FECHA { get; set; }
        public string NOMBRE { get; set; }
        public decimal? IMPORTE { get; set; }
    }
}
