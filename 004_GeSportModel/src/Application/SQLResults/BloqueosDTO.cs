/*
 * Holds three required decimal codes, a required FECHA, a nullable BLOQUEADO decimal and a
 * nullable FECHA_DESBLOQUEO that reads null until set.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class BloqueosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal ID_MOTIVO { get; set; }
        public Nullable<decimal> BLOQUEADO { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<System.DateTime> FECHA_DESBLOQUEO { get; set; }
    }
}
