/*
 * Holds one row. CODIGO and CODCUOTA are non-nullable decimals that read 0 when unset, while
 * FECNACIM may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class SQLResult2
    {
        public decimal CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public decimal CODCUOTA { get; set; }
    }
}
