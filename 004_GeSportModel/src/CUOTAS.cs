/*
 * Data holder for one CODCUOTA within a CODINSTALACION: texts, amounts, up to four hour ranges,
 * age bounds, access counts and flags. Almost every field is nullable. Nothing here relates one
 * field to another, so ordering of hours or ages is left to the code that uses it.
 */
namespace GeSportModel
{
    using System;
    
    public partial class CUOTAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        /// <summary>
        /// Each HORAINICIO/HORAFIN bound is a nullable DateTime, so a range can be half set. The
        /// fourth pair is declared further down.
        /// </summary>
        public Nullable<System.DateTime> HORAINICIO1 { get; set; }
        public Nullable<System.DateTime> HORAFIN1 { get; set; }
        public Nullable<System.DateTime> HORAINICIO2 { get; set; }
        public Nullable<System.DateTime> HORAFIN2 { get; set; }
        public Nullable<System.DateTime> HORAINICIO3 { get; set; }
        public Nullable<System.DateTime> HORAFIN3 { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<bool> ENVIADO { get; set; }
        /// <summary>
        /// EDADDESDE and EDADHASTA are independent, and nothing here keeps EDADDESDE at or below
        /// EDADHASTA.
        /// </summary>
        public Nullable<decimal> EDADDESDE { get; set; }
        public Nullable<decimal> EDADHASTA { get; set; }
        public Nullable<decimal> WEB { get; set; }
        /// <summary>
        /// CUOTA_EQUIV has the same name and type as CUOTAS_EQUIVALENTES.CUOTA_EQUIV, but no
        /// navigation property links the two.
        /// </summary>
        public Nullable<decimal> CUOTA_EQUIV { get; set; }
        public Nullable<decimal> NUMACCESOS_MTO { get; set; }
        public Nullable<decimal> NUMACCESOS_BONO { get; set; }
        public string DESCRIPCION2 { get; set; }
        /// <summary>
        /// VISIBLE and ENVIADO are Nullable&lt;bool&gt;, so a condition needs == true or
        /// GetValueOrDefault(), since a bare if on them does not compile.
        /// </summary>
        public Nullable<bool> VISIBLE { get; set; }
        public Nullable<decimal> MIEMBROSMAX { get; set; }
        public string EXPLICACION { get; set; }
        public string IMAGEN { get; set; }
        public Nullable<decimal> NUMERO { get; set; }
        public Nullable<decimal> CONCEPTO_MATRICULA { get; set; }
        public Nullable<decimal> MATRICULA_IMPORTE { get; set; }
        public Nullable<decimal> IMPORTE_REMESA { get; set; }
        /// <summary>
        /// This fourth hour pair follows the same nullable rules as the first three.
        /// </summary>
        public Nullable<System.DateTime> HORAINICIO4 { get; set; }
        public Nullable<System.DateTime> HORAFIN4 { get; set; }
        public string DESCRIPCION_REMESA { get; set; }
    }
}
