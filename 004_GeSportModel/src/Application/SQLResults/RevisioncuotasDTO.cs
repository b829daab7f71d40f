/*
 * Holds one row: non-nullable CODINSTALACION and CODIGO, with a nullable FECHA_GRABACION and
 * USUARIO.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RevisioncuotasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA_GRABACION { get; set; }
        public Nullable<decimal> USUARIO { get; set; }
    }
}
