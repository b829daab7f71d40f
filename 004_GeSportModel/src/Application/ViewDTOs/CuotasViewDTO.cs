/*
 * Holds a non-nullable CODCUOTA, a description, and two independent nullable amounts, IMPORTE and
 * IMPORTE_REMESA.
 */
using System;

namespace GeSportModel.Application.ViewDTOs
{
    public class CuotasViewDTO
    {
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> IMPORTE_REMESA { get; set; }
    }
}
