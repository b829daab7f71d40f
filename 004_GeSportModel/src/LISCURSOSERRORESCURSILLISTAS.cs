/*
 * Holds one row per CODIGO and CODCURSO with a MOTIVO text and two nullable amounts.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISCURSOSERRORESCURSILLISTAS
    {
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODCURSO { get; set; }
        public string MOTIVO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string CURSO { get; set; }
        /// <summary>
        /// Nothing compares IMPORTE_REAL with IMPORTE_PAGADO, and either one may be null.
        /// </summary>
        public Nullable<decimal> IMPORTE_REAL { get; set; }
        public Nullable<decimal> IMPORTE_PAGADO { get; set; }
    }
}
