/*
 * Get/set record; PERFIL is required and VISIBLE may be null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class PerfilesDTO
    {
        public decimal PERFIL { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
