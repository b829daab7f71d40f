/*
 * Holds one row. CODBANCO and CODAGENCIA are non-nullable decimals, CODSUCURSAL and DC are
 * nullable ones, and CPOSTAL is kept as a string rather than a number.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class SucursalesDTO
    {
        public decimal CODBANCO { get; set; }
        public decimal CODAGENCIA { get; set; }
        public Nullable<decimal> CODSUCURSAL { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CPOSTAL { get; set; }
        public Nullable<decimal> DC { get; set; }
    }
}
