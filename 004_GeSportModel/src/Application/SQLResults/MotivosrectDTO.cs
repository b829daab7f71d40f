/*
 * Get/set record of a required decimal key, a string and a nullable decimal.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MotivosrectDTO
    {
        public decimal IDMOTIV { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> ACCESO { get; set; }
    }
}
