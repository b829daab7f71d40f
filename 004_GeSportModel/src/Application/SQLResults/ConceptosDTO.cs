/*
 * Holds two required decimal codes, a DESCRIPCION string and a set of nullable decimals, several
 * of which, such as VISIBLE and MODIFICABLE, are typed decimal rather than bool.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ConceptosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<decimal> CODDEPARTAMENTO { get; set; }
        public Nullable<decimal> TIPOIVA { get; set; }
        public Nullable<decimal> CENTROCOSTE { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> MATERIAL { get; set; }
        public Nullable<decimal> MODIFICABLE { get; set; }
        /// <summary>
        /// OCULTO_ and VISIBLE are separate nullable decimals, and the class keeps no rule between
        /// them.
        /// </summary>
        public Nullable<decimal> OCULTO_ { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> PROMOCION { get; set; }
        public Nullable<decimal> MINUTOS { get; set; }
    }
}
