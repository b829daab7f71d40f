/*
 * Holds one RESPUESTA by IDCONTESTACION with an optional IDCOMUNICACION, an optional FECHA and a
 * numeric USUARIO. IDCOMUNICACION has no underscore, unlike ID_COMUNICACION in COMUNICACIONES, so
 * name-based mapping between the two needs care.
 */
using System;

namespace GeSportModel
{
    public  class COMUNICACIONES_CONTESTACIONES
    {
        public decimal IDCONTESTACION { get; set; }
        public Nullable<decimal> IDCOMUNICACION { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string RESPUESTA { get; set; }
        public Nullable<decimal> USUARIO { get; set; }
    }
}
