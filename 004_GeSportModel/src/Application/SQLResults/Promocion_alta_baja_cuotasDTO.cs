/*
 * Get/set record; the three decimal keys and FECAPLICACION are required and read 0 or
 * DateTime.MinValue if unset.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Promocion_alta_baja_cuotasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public decimal CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
        /// <summary>
        /// TIPO is a free string, and nothing here limits its values.
        /// </summary>
        public string TIPO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public System.DateTime FECAPLICACION { get; set; }
    }
}
