/*
 * Holds one row: an INSTALACION string with nullable INSCRITOS, PLAZAS and PORCENTAJE. PORCENTAJE
 * is stored as given, not derived here from the other two.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_altascursosporcentroDTO
    {
        public string INSTALACION { get; set; }
        public Nullable<decimal> INSCRITOS { get; set; }
        public Nullable<decimal> PLAZAS { get; set; }
        public Nullable<decimal> PORCENTAJE { get; set; }
    }
}
