/*
 * Holds course rows with the same fields as CURSOS, except that CODINSTALACION and CODCURSO are
 * nullable decimals and there is no WEB. Every value besides PAGOUNICO may be unset, so a row
 * cannot be relied on to have an identifying code. Data flows in and out only through the setters
 * and getters.
 */
namespace GeSportModel
{
    using System;
    
    public partial class CURSOS_2017_2018
    {
        /// <summary>
        /// Both leading codes are nullable, unlike in CURSOS and CURSOS_OLD, so a copy into those
        /// classes must decide what to do when either is null.
        /// </summary>
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<System.DateTime> FECINICIO { get; set; }
        public Nullable<System.DateTime> FECFIN { get; set; }
        public Nullable<decimal> PLAZAS { get; set; }
        public Nullable<decimal> IMPORTEAB { get; set; }
        public Nullable<decimal> IMPORTECU { get; set; }
        public Nullable<decimal> CODMONITOR { get; set; }
        /// <summary>
        /// There are seven hour ranges, each bound a nullable DateTime with no check that the start
        /// precedes the end.
        /// </summary>
        public Nullable<System.DateTime> HORAINICIO1 { get; set; }
        public Nullable<System.DateTime> HORAFIN1 { get; set; }
        public Nullable<System.DateTime> HORAINICIO2 { get; set; }
        public Nullable<System.DateTime> HORAFIN2 { get; set; }
        public Nullable<System.DateTime> HORAINICIO3 { get; set; }
        public Nullable<System.DateTime> HORAFIN3 { get; set; }
        public Nullable<System.DateTime> HORAINICIO4 { get; set; }
        public Nullable<System.DateTime> HORAFIN4 { get; set; }
        public Nullable<System.DateTime> HORAINICIO5 { get; set; }
        public Nullable<System.DateTime> HORAFIN5 { get; set; }
        public Nullable<System.DateTime> HORAINICIO6 { get; set; }
        public Nullable<System.DateTime> HORAFIN6 { get; set; }
        public Nullable<System.DateTime> HORAINICIO7 { get; set; }
        public Nullable<System.DateTime> HORAFIN7 { get; set; }
        public Nullable<decimal> CODNIVEL { get; set; }
        /// <summary>
        /// PAGOUNICO cannot be null and defaults to 0.
        /// </summary>
        public decimal PAGOUNICO { get; set; }
        public Nullable<decimal> CPTOABONADO { get; set; }
        public Nullable<decimal> CPTOCURSILLISTA { get; set; }
        public Nullable<decimal> FORMAPAGO { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<bool> ENVIADO { get; set; }
        /// <summary>
        /// BLOQUEADO and PRORRATEADO hold text, so tests on them are string comparisons.
        /// </summary>
        public string BLOQUEADO { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public string PRORRATEADO { get; set; }
        /// <summary>
        /// The eight opening and closing dates follow the same CURSILLISTA and SOCIO combinations
        /// as in CURSOS, all nullable.
        /// </summary>
        public Nullable<System.DateTime> FECAPERCURSILLISTASOCIO { get; set; }
        public Nullable<System.DateTime> FECAPERCURSILLISTANOSOCIO { get; set; }
        public Nullable<System.DateTime> FECAPERNOCURSILLISTASOCIO { get; set; }
        public Nullable<System.DateTime> FECAPERNOCURSILLISTANOSOCIO { get; set; }
        public Nullable<System.DateTime> FECCIERRECURSILLISTASOCIO { get; set; }
        public Nullable<System.DateTime> FECCIERRECURSILLISTANOSOCIO { get; set; }
        public Nullable<System.DateTime> FECCIERRENOCURSILLISTASOCIO { get; set; }
        public Nullable<System.DateTime> FECCIERRENOCURSILLISTANOSOCIO { get; set; }
        public Nullable<System.DateTime> FECAVISO { get; set; }
        /// <summary>
        /// RENOVABLE is the last field, since this class has no WEB.
        /// </summary>
        public Nullable<decimal> RENOVABLE { get; set; }
    }
}
