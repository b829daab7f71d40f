/*
 * Pairs a decimal ID with an optional FECHAENVIO date and nothing else.
 */
using System;

namespace GeSportModel
{
    public class CAPTURA_DATOS_SUBIDOS
    {
        public decimal ID { get; set; }
        public Nullable<System.DateTime> FECHAENVIO { get; set; }
    }
}
