/*
 * Holds one flat record per CODINSTALACION of message texts, numeric timings, a port and several
 * address strings, all as get/set properties with no behaviour. Any string may be null and nothing
 * validates its content, so callers do all parsing and defaulting.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LECTOR
    {
        public decimal CODINSTALACION { get; set; }
        public Nullable<decimal> SCORE { get; set; }
        /// <summary>
        /// The timings are nullable decimals, so turning one into an int or a TimeSpan needs an
        /// explicit step and a decision about null.
        /// </summary>
        public Nullable<decimal> TIEMPOAPERTURA { get; set; }
        public Nullable<decimal> TIEMPOMENSAJES { get; set; }
        public string MSJIDMAL { get; set; }
        public string MSJMANOMAL { get; set; }
        public string MSJOK { get; set; }
        public string MSJHORARIOMAL { get; set; }
        public string MSJBAJA { get; set; }
        public string MSJIMPAGADO { get; set; }
        public string MSJVARIOS { get; set; }
        public Nullable<decimal> CODGRABACION { get; set; }
        public Nullable<decimal> IDLECTOR1 { get; set; }
        public Nullable<decimal> IDLECTOR2 { get; set; }
        public Nullable<decimal> LECTORES { get; set; }
        /// <summary>
        /// PUERTO is a decimal, so using it where an int is expected needs an explicit cast, and
        /// that cast throws OverflowException for values outside the int range.
        /// </summary>
        public Nullable<decimal> PUERTO { get; set; }
        /// <summary>
        /// The addresses are plain strings with no format check, so whoever reads them must parse
        /// them, for example with IPAddress.TryParse.
        /// </summary>
        public string IPLECTOR1 { get; set; }
        public string IPLECTOR2 { get; set; }
        public string TIPO { get; set; }
        public string IPLECTORSALIDA { get; set; }
        public string MSJSALIDA { get; set; }
        public string IPLECTORSALIDACUR { get; set; }
        public string MSJCURSILLISTA { get; set; }
        public string MSJNUMEROACCESOS { get; set; }
        public string MSJACCESODUPLICADO { get; set; }
        public string IPLECTORSALIDA2 { get; set; }
        public string IPLECTORENTRADA3 { get; set; }
        public string IPLECTORSALIDA3 { get; set; }
        public string IPLECTORCUR { get; set; }
        public string IPLECTORENTRADA4 { get; set; }
        public string IPLECTORSALIDA4 { get; set; }
        public string CHAR_ENTRADA { get; set; }
        public string CHAR_SALIDA { get; set; }
        public string MSJMINUSVALIA { get; set; }
        /// <summary>
        /// This CONTROLSALIDA is Nullable&lt;decimal&gt;, unlike the string CONTROLSALIDA on
        /// INSTALACIONES.
        /// </summary>
        public Nullable<decimal> CONTROLSALIDA { get; set; }
        public string MISMAELECTRONICA_ENTRADA_SAL { get; set; }
        public string IPLECTORENTRADA5 { get; set; }
        public string PARKING_ENTRADA { get; set; }
        public string PARKING_SALIDA { get; set; }
    }
}
