/*
 * Holds required INSTALACION_ID, EMPRESA_ID and CONCEPTO_INST decimals and a nullable CONCEPTO_ID.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ConceptoslibraDTO
    {
        public decimal INSTALACION_ID { get; set; }
        public decimal EMPRESA_ID { get; set; }
        public Nullable<decimal> CONCEPTO_ID { get; set; }
        public decimal CONCEPTO_INST { get; set; }
    }
}
