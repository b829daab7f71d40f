using System;
using GeSportModel.Application.Models;

namespace GeSportModel.Application.SQLResults
{
    public class AgrupacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public Nullable<decimal> CODAGRUPADO { get; set; }
    }
}
