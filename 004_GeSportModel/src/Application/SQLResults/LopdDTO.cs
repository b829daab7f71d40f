/*
 * Get/set record of two decimal keys and a date that may be null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class LopdDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
    }
}
