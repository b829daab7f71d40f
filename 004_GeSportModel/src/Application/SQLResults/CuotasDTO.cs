/*
 * Plain holder for a CODCUOTA within a CODINSTALACION. It has up to four HORAINICIO/HORAFIN pairs
 * as nullable DateTime values and mostly nullable decimal settings. Its only logic is the
 * read-only ABONO alias.
 */
using System;

namespace GeSportModel.Application.SQLResults
{

    public class CuotasDTO 
    {

        public decimal CODINSTALACION { get; set; }

        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }

        public decimal? IMPORTE { get; set; }

        /// <summary>
        /// The pairs are numbered 1 to 3 here and 4 further down. Each value is independent, so
        /// nothing checks that a start comes before its end.
        /// </summary>
        public DateTime? HORAINICIO1 { get; set; }

        public DateTime? HORAFIN1 { get; set; }

        public DateTime? HORAINICIO2 { get; set; }

        public DateTime? HORAFIN2 { get; set; }

        public DateTime? HORAINICIO3 { get; set; }

        public DateTime? HORAFIN3 { get; set; }

        public decimal? TIPO { get; set; }

        public decimal? ENVIADO { get; set; }

        public decimal? EDADDESDE { get; set; }

        public decimal? EDADHASTA { get; set; }

        public decimal? WEB { get; set; }

        public decimal? CUOTA_EQUIV { get; set; }

        public decimal? NUMACCESOS_MTO { get; set; }

        public decimal? NUMACCESOS_BONO { get; set; }

        public string DESCRIPCION2 { get; set; }

        public decimal? VISIBLE { get; set; }

        public decimal? MIEMBROSMAX { get; set; }

        public string EXPLICACION { get; set; }

        public string IMAGEN { get; set; }

        public decimal? NUMERO { get; set; }

        public decimal? CONCEPTO_MATRICULA { get; set; }

        public decimal? MATRICULA_IMPORTE { get; set; }

        public decimal? IMPORTE_REMESA { get; set; }

        public DateTime? HORAINICIO4 { get; set; }

        public DateTime? HORAFIN4 { get; set; }

        public string DESCRIPCION_REMESA { get; set; }

        /// <summary>
        /// ABONO has no setter and is computed on each read. If DESCRIPCION_REMESA is "X", ABONO
        /// returns "X"; if it is null, ABONO is null.
        /// </summary>
        public string ABONO { get { return DESCRIPCION_REMESA; } }
    }
}
