/*
 * Holds two decimal codes, a required FECHA and a nullable MODIFICADO that reads null until
 * assigned.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class CargardevueltosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
    }
}
