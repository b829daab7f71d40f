/*
 * Holds a record of decimal codes, description strings and nullable decimals, plus a MOVTOSCOMPRAS
 * collection.
 */
using System;
using System.Collections.Generic;

namespace GeSportModel.Application.SQLResults
{
    public class ConceptoscomprasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> TIPOIVA { get; set; }
        public Nullable<decimal> CENTROCOSTE { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public string DESCRIPCION2 { get; set; }
        public string CUENTA_NAV { get; set; }

        /// <summary>
        /// Unlike in AbonadosDTO, no constructor fills this collection, so it reads null until
        /// assigned, and enumerating it before then throws NullReferenceException.
        /// </summary>
        public virtual ICollection<MOVTOSCOMPRAS> MOVTOSCOMPRAS { get; set; }
    }
}
