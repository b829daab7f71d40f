/*
 * Get/set record; FECHA_BAJA is required and reads DateTime.MinValue if unset, while
 * FECHA_INSERCION and CODMOTIVO may be null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Motivos_bajas_abonadosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODMOTIVO { get; set; }
        public Nullable<System.DateTime> FECHA_INSERCION { get; set; }
        public System.DateTime FECHA_BAJA { get; set; }
    }
}
