/*
 * Get/set record; FECHA is required and RECIBOS may be null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Presupuestos_abonadosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> RECIBOS { get; set; }
    }
}
