/*
 * Stores one reading per FECHA and ID_MAQUINA, with nullable BLANCO_NEGRO and COLOR values, a
 * NUMERO_SERIE string and an optional CODINSTALACION.
 */
namespace GeSportModel
{
    using System;
    
    public partial class CONTADORES_IMPRESION
    {
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> BLANCO_NEGRO { get; set; }
        public Nullable<decimal> COLOR { get; set; }
        public decimal ID_MAQUINA { get; set; }
        public string NUMERO_SERIE { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        /// <summary>
        /// FECHA_INSERCION is separate from FECHA and may be null.
        /// </summary>
        public Nullable<System.DateTime> FECHA_INSERCION { get; set; }
    }
}
