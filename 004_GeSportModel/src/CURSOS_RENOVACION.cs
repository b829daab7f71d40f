/*
 * Pairs a required CODCURSO_ANTIGUO with an optional CODCURSO_NUEVO inside a CODINSTALACION, plus
 * a TIPO string.
 */
namespace GeSportModel
{
    using System;
    
    public partial class CURSOS_RENOVACION
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCURSO_ANTIGUO { get; set; }
        public Nullable<decimal> CODCURSO_NUEVO { get; set; }
        /// <summary>
        /// ENVIADO is a nullable decimal here, not the Nullable&lt;bool&gt; used in CURSOS and
        /// CUOTAS.
        /// </summary>
        public Nullable<decimal> ENVIADO { get; set; }
        public string TIPO { get; set; }
    }
}
