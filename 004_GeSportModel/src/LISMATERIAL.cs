/*
 * Holds one row per CODMATERIAL with a nullable CANTIDAD and text fields, also keyed by CODSESION
 * and CODINSTALACION.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISMATERIAL
    {
        public decimal CODSESION { get; set; }
        public string NOMEMPRESA { get; set; }
        public decimal CODMATERIAL { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
        public string CODLIBRA { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
