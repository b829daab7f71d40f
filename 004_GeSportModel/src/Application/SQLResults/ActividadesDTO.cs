/*
 * Holds a required decimal ID, a NOMBRE string and three nullable decimals, TIPO, AREA and
 * IDACTIV, that read null until set.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ActividadesDTO
    {
        public decimal ID { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<decimal> AREA { get; set; }
        public Nullable<decimal> IDACTIV { get; set; }
    }
}
