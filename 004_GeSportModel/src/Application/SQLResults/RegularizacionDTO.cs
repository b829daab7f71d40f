/*
 * Holds one row: non-nullable CODINSTALACION and FECHA, two nullable decimal fields, and a text
 * field EXPLICACION.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RegularizacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public System.DateTime  FECHA { get; set; }
        public Nullable<decimal> DIFERENCIAIMPORTE { get; set; }
        public Nullable<decimal> DIFERENCIACANTIDAD { get; set; }
        public string EXPLICACION { get; set; } 
    }
}
