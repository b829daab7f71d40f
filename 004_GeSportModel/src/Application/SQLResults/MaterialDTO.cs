/*
 * Get/set record with no logic.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MaterialDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODMATERIAL { get; set; }
        /// <summary>
        /// Only the first two keys are non-nullable; CODEMPRESA, CANTIDAD and VISIBLE may be null.
        /// </summary>
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
        public string CODLIBRA { get; set; }
        public string PROVEEDOR { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
