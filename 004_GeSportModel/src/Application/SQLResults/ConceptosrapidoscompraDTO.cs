using System;
using GeSportModel.Application.Models;

namespace GeSportModel.Application.SQLResults
{
    public class ConceptosrapidoscompraDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODBOTON { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
    }
}
