/*
 * Holds three nullable decimal codes, CODINSTALACION, CODCONCEPTO and CODDEPARTAMENTO, any of
 * which may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos6DTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public Nullable<decimal> CODDEPARTAMENTO { get; set; }
    }
}
