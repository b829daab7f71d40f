/*
 * Carries one request-flow task as plain settable properties. Both IMPORTE_NETO and IMPORTE_BRUTO
 * are stored, and nothing here works out one from the other or from TIPOIVA, so the two can
 * disagree.
 */
using System;

namespace GeSportModel.Application.FlujoSolicitudDTOs
{
    public class Tarea_FlujoSolicitud_DTO
    {

        /// <summary>
        /// IDTAREA, CODEMPRESA and CODINSTALACION are decimal here, while the other task DTOs use
        /// long or int for them, so comparing across flows needs conversions.
        /// </summary>
        public decimal IDTAREA { get; set; }
        public DateTime FECHA_SOLICITUD { get; set; }
        public string NUMERO_FACTURA { get; set; }
        public DateTime FECHA_FACTURA { get; set; }
        public string NIF { get; set; }
        public string OBJETO { get; set; }
        public string DEPARTAMENTO { get; set; }
        public decimal CODEMPRESA { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string PRESUPUESTO { get; set; }
        public string FACTURA { get; set; }
        public string MOTIVO_RECHAZO { get; set; }
        public decimal IMPORTE_NETO { get; set; }
        public decimal IMPORTE_BRUTO { get; set; }
        public string TIPOIVA { get; set; }
        public string TIPOGASTO { get; set; }
        public string OBSERVACIONES { get; set; }
        public string FORMA_PAGO { get; set; }
        /// <summary>
        /// DIAS_PAGO is text, so any arithmetic on it first needs parsing that can fail.
        /// </summary>
        public string DIAS_PAGO { get; set; }
        public int CODUSUARIO { get; set; }
        public string COMENTARIOS { get; set; }
    }
}
