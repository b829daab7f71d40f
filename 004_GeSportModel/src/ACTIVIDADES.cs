/*
 * Holds an entry identified by a non-null decimal ID with a NOMBRE, plus optional numeric TIPO,
 * AREA and IDACTIV values.
 */
using System;

namespace GeSportModel
{
    public class ACTIVIDADES
    {
        public decimal ID { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<decimal> AREA { get; set; }
        public Nullable<decimal> IDACTIV { get; set; }
    }
}
