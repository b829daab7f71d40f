/*
 * Get/set record; ULTRECIBO and RECIBO may be null, unlike the two decimal keys.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Max_ultreciboDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public Nullable<decimal> ULTRECIBO { get; set; }
        public Nullable<decimal> RECIBO { get; set; }
    }
}
