/*
 * Holds one record as get/set auto-properties with no logic; among the numbers, only ID is
 * non-nullable.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Maquinas_impresionDTO
    {
        public decimal ID { get; set; }
        public string NUMERO_SERIE { get; set; }
        public string MODELO { get; set; }
        /// <summary>
        /// FECHA_ALTA and FECHA_BAJA are both nullable, and nothing here checks that one precedes
        /// the other.
        /// </summary>
        public Nullable<System.DateTime> FECHA_ALTA { get; set; }
        public Nullable<System.DateTime> FECHA_BAJA { get; set; }
        public string CENTRO { get; set; }
        public Nullable<decimal> PRECIO_BN { get; set; }
        public Nullable<decimal> PRECIO_COLOR { get; set; }
        public string UBICACION { get; set; }
        public string OBSERVACIONES { get; set; }
        public string PROVEEDOR { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
    }
}
