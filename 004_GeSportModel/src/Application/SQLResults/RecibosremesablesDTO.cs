/*
 * Holds one row. FECHA is a plain DateTime that reads DateTime.MinValue when unset, whereas
 * FECBAJA is nullable, so only FECBAJA can hold an absent date.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RecibosremesablesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public System.DateTime FECHA { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; } 
    }
}
