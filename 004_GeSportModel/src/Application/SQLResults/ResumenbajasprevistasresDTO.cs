/*
 * Holds one row: nullable CODINSTALACION and TOTAL, with a non-nullable FECHA_INSERCION.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ResumenbajasprevistasresDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> TOTAL { get; set; }
        public System.DateTime FECHA_INSERCION { get; set; }
    }
}
