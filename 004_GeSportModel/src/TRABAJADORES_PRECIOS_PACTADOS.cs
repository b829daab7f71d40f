/*
 * Data holder for a worker code and a required date, with optional HORAS and IMPORTE decimals from
 * which no rate is derived here.
 */
using System;

namespace GeSportModel
{
    public partial class TRABAJADORES_PRECIOS_PACTADOS
    {
        public string CODIGO_TRABAJADOR { get; set; }
        public System.DateTime FECHA { get; set; }
        public Nullable<decimal> HORAS { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
