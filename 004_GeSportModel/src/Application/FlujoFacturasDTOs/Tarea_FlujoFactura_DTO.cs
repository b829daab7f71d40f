/*
 * Carries one invoice task's fields as plain settable properties with no checks. FECHA_FACTURA,
 * IMPORTE and IVA are value types and can't be null, so an unset one reads as DateTime.MinValue or
 * 0.
 */
using System;

namespace GeSportModel.Application.FlujoFacturasDTOs
{
    public class Tarea_FlujoFactura_DTO
    {

        /// <summary>
        /// IDTAREA is long here but decimal in this namespace's GestorDoc_Documento_DTO, so
        /// matching the two needs a conversion.
        /// </summary>
        public long IDTAREA { get; set; }
        public DateTime FECHA_FACTURA { get; set; }
        public string NUMERO_FACTURA { get; set; }
        public string NIF { get; set; }
        public string DEPARTAMENTO { get; set; }
        public int CODEMPRESA { get; set; }
        public int CODINSTALACION { get; set; }
        public string DOCUMENTO { get; set; }
        public decimal IMPORTE { get; set; }
        public decimal IVA { get; set; }
        public string TIPOIVA { get; set; }
        public string TIPOGASTO { get; set; }
        public string MOTIVORECHAZO { get; set; }
        public string OBSERVACIONES { get; set; }
        public int CODUSUARIO { get; set; }

    }
}
