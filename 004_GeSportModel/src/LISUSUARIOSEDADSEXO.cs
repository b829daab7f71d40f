/*
 * A settable record without logic: four non-nullable decimal identifiers, a TRAMO string, and
 * nullable HOMBRES, MUJERES and TOTAL counts.
 */
using System;

namespace GeSportModel
{
    public class LISUSUARIOSEDADSEXO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string TRAMO { get; set; }
        public Nullable<decimal> HOMBRES { get; set; }
        public Nullable<decimal> MUJERES { get; set; }
        /// <summary>
        /// TOTAL is stored, not computed, so nothing keeps it equal to HOMBRES plus MUJERES.
        /// </summary>
        public Nullable<decimal> TOTAL { get; set; }
    }
}
