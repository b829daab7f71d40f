/*
 * Holds two required decimal codes, a nullable CODIGO_FACTURACION, a MOTIVO string and a nullable
 * FECHA_INSERCION, which ConsultaDTO3 carries as a string instead.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Codigos_facturacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODIGO_FACTURACION { get; set; }
        public string MOTIVO { get; set; }
        public Nullable<System.DateTime> FECHA_INSERCION { get; set; }
    }
}
