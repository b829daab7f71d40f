/*
 * Types CODEMPRESA as decimal but CODCONCEPTO as int, with DESCRIPCION text and three nullable
 * decimals: CANTIDAD, PRECIO and MODIFICABLE.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos2DTO
    {
        public decimal CODEMPRESA { get; set; }
        public int CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> MODIFICABLE { get; set; }
    }
}
