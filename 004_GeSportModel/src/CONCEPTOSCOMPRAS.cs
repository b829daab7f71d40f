/*
 * Describes one CODCONCEPTO of an installation with TIPOIVA, CENTROCOSTE, two description strings
 * and nullable bool ENVIADO and VISIBLE. A MOVTOSCOMPRAS collection hangs off each instance.
 */
using System;
using System.Collections.Generic;

namespace GeSportModel
{
    public  class CONCEPTOSCOMPRAS
    {
        /// <summary>
        /// Starts MOVTOSCOMPRAS as an empty HashSet so entries can be added at once. VISIBLE is a
        /// bool here but a decimal in CONCEPTOS.
        /// </summary>
        public CONCEPTOSCOMPRAS()
        {
            this.MOVTOSCOMPRAS = new HashSet<MOVTOSCOMPRAS>();
        }
    
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> TIPOIVA { get; set; }
        public Nullable<decimal> CENTROCOSTE { get; set; }
        public Nullable<bool> ENVIADO { get; set; }
        public Nullable<bool> VISIBLE { get; set; }
        public string DESCRIPCION2 { get; set; }
    
        public virtual ICollection<MOVTOSCOMPRAS> MOVTOSCOMPRAS { get; set; }
    }
}
