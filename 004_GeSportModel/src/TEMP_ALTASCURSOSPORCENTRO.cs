/*
 * Data holder for a row with an INSTALACION string and optional INSCRITOS, PLAZAS and PORCENTAJE
 * decimals. Nothing here computes PORCENTAJE from the other two.
 */
using System;

namespace GeSportModel
{
    public partial class TEMP_ALTASCURSOSPORCENTRO
    {
        public string INSTALACION { get; set; }
        public Nullable<decimal> INSCRITOS { get; set; }
        public Nullable<decimal> PLAZAS { get; set; }
        public Nullable<decimal> PORCENTAJE { get; set; }
    }
}
