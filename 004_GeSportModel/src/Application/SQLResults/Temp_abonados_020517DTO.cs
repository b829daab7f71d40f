/*
 * Holds one row in which every field may be null. CURSILLISTA is a string here, unlike the decimal
 * codes beside it.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_abonados_020517DTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
    }
}
