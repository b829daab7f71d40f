/*
 * Holds one row. CODINSTALACION, CODIGO and CODCURSO are non-nullable decimals, CURSILLISTA is
 * text, and NUEVO and ANT may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_cur_lisboaDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODCURSO { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<decimal> NUEVO { get; set; }
        public Nullable<decimal> ANT { get; set; }
    }
}
