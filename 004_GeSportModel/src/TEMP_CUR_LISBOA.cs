/*
 * Data holder keyed by installation, code and course code, with a CURSILLISTA string and optional
 * NUEVO and ANT decimals.
 */
using System;

namespace GeSportModel
{
    public partial class TEMP_CUR_LISBOA
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODCURSO { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<decimal> NUEVO { get; set; }
        public Nullable<decimal> ANT { get; set; }
    }
}
