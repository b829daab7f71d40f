/*
 * Holds one CODDEPARTAMENTO per CODINSTALACION and CODEMPRESA, with texts, an optional VISIBLE
 * flag and an ORDEN value.
 */
namespace GeSportModel
{
    using System;
    
    public partial class DEPARTAMENTOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODDEPARTAMENTO { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<bool> VISIBLE { get; set; }
        /// <summary>
        /// ORDEN is a nullable byte, so it holds 0 to 255. Assigning a larger int needs a cast that
        /// wraps or throws under checked arithmetic.
        /// </summary>
        public Nullable<byte> ORDEN { get; set; }
        public string DESCRIPCION2 { get; set; }
    }
}
