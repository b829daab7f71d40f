/*
 * Holds one row per ID with DNI, NOMBRE, CONCEPTO, a nullable IMPORTE and two nullable dates, with
 * no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISRETIRADAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string CONCEPTO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        /// <summary>
        /// Nothing requires FECHADEVOLUCION to come after FECHAINICIO, and either one may be null.
        /// </summary>
        public Nullable<System.DateTime> FECHAINICIO { get; set; }
        public Nullable<System.DateTime> FECHADEVOLUCION { get; set; }
        public string CAJA { get; set; }
        public decimal CODSESION { get; set; }
        public string USUARIO { get; set; }
    }
}
