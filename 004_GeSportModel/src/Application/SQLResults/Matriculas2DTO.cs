/*
 * Get/set record of two required decimal keys and one nullable decimal.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Matriculas2DTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
    }
}
