/*
 * Holds the same three members and types as ConceptosrapidosDTO, though the two share no base
 * type.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ConceptosrapidoscompraDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODBOTON { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
    }
}
