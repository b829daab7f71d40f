/*
 * Get/set record; FECHA is required and reads DateTime.MinValue if unset, while IMPORTE may be
 * null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MovtosmatriculaDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string NUMRECIBO { get; set; }
    }
}
