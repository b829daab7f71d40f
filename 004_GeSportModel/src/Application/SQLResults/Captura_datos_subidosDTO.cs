/*
 * Holds a required decimal ID and a nullable FECHAENVIO date.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Captura_datos_subidosDTO
    {
        public decimal ID { get; set; }
        public Nullable<System.DateTime> FECHAENVIO { get; set; }
    }
}
