/*
 * Holds one row with two date values: HORA is a non-nullable DateTime and FECHA a nullable one.
 * CODMATERIAL and DIFERENCIA are nullable decimals, and CODLIBRA and MOTIVO are strings.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RegularizacionmaterialDTO
    {
        public decimal CODINSTALACION { get; set; }
        public System.DateTime HORA { get; set; }
        public Nullable<decimal> CODMATERIAL { get; set; }
        public string CODLIBRA { get; set; }
        public Nullable<decimal> DIFERENCIA { get; set; }
        public string MOTIVO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
    }
}
