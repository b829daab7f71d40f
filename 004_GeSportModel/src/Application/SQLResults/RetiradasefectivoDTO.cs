/*
 * Holds one row. CODINSTALACION and ID are non-nullable decimals. IMPORTE, the two dates, CODCAJA
 * and CODUSUARIO are nullable, and DNI, NOMBRE and CONCEPTO are strings.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RetiradasefectivoDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string CONCEPTO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<System.DateTime> FECHAINICIO { get; set; }
        public Nullable<System.DateTime> FECHADEVOLUCION { get; set; }
        public Nullable<decimal> CODCAJA { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
    }
}
