/*
 * Holds one row for a CODCURSO, held as a string, within a decimal CODINSTALACION, plus a
 * MOVTOSCURSOS collection. The seven HORAINICIO/HORAFIN pairs, the FECAPER and FECCIERRE dates and
 * most amounts are nullable. PAGOUNICO is the only non-nullable decimal besides CODINSTALACION.
 */
using System;
using System.Collections.Generic;

namespace GeSportModel.Application.SQLResults
{

    public class CursosDTO 
    {
        public decimal CODINSTALACION { get; set; }
        public string CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public DateTime? FECINICIO { get; set; }
        public DateTime? FECFIN { get; set; }
        public decimal? PLAZAS { get; set; }
        public decimal? IMPORTEAB { get; set; }
        public decimal? IMPORTECU { get; set; }
        public decimal? CODMONITOR { get; set; }
        /// <summary>
        /// Each of the seven pairs is independent and nullable, and nothing enforces that a start
        /// comes before its end.
        /// </summary>
        public DateTime? HORAINICIO1 { get; set; }
        public DateTime? HORAFIN1 { get; set; }
        public DateTime? HORAINICIO2 { get; set; }
        public DateTime? HORAFIN2 { get; set; }
        public DateTime? HORAINICIO3 { get; set; }
        public DateTime? HORAFIN3 { get; set; }
        public DateTime? HORAINICIO4 { get; set; }
        public DateTime? HORAFIN4 { get; set; }
        public DateTime? HORAINICIO5 { get; set; }
        public DateTime? HORAFIN5 { get; set; }
        public DateTime? HORAINICIO6 { get; set; }
        public DateTime? HORAFIN6 { get; set; }
        public DateTime? HORAINICIO7 { get; set; }
        public DateTime? HORAFIN7 { get; set; }
        public decimal? CODNIVEL { get; set; }
        public decimal PAGOUNICO { get; set; }
        public decimal? CPTOABONADO { get; set; }
        public decimal? CPTOCURSILLISTA { get; set; }
        public decimal? FORMAPAGO { get; set; }
        public decimal? CODEMPRESA { get; set; }
        public decimal? ENVIADO { get; set; }
        public string BLOQUEADO { get; set; }
        public decimal? TIPO { get; set; }
        public string PRORRATEADO { get; set; }
        /// <summary>
        /// Eight dates cover each combination of APER or CIERRE, CURSILLISTA or NOCURSILLISTA, and
        /// SOCIO or NOSOCIO; each one is set on its own.
        /// </summary>
        public DateTime? FECAPERCURSILLISTASOCIO { get; set; }
        public DateTime? FECAPERCURSILLISTANOSOCIO { get; set; }
        public DateTime? FECAPERNOCURSILLISTASOCIO { get; set; }
        public DateTime? FECAPERNOCURSILLISTANOSOCIO { get; set; }
        public DateTime? FECCIERRECURSILLISTASOCIO { get; set; }
        public DateTime? FECCIERRECURSILLISTANOSOCIO { get; set; }
        public DateTime? FECCIERRENOCURSILLISTASOCIO { get; set; }
        public DateTime? FECCIERRENOCURSILLISTANOSOCIO { get; set; }
        public DateTime? FECAVISO { get; set; }
        public decimal? RENOVABLE { get; set; }
        public string WEB { get; set; }

        /// <summary>
        /// The property is virtual, so a derived type may override it. It has no initializer, so it
        /// stays null until assigned, and code that iterates it must expect that.
        /// </summary>
        public virtual ICollection<MOVTOSCURSOS> MOVTOSCURSOS { get; set; }
    }
}
