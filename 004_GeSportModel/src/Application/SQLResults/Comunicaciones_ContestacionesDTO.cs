/*
 * Holds a required IDCONTESTACION and a nullable IDCOMUNICACION, typed decimal like
 * ComunicacionesDTO.ID_COMUNICACION, plus a date, a RESPUESTA string and a USUARIO code.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Comunicaciones_ContestacionesDTO
    {
        public decimal IDCONTESTACION { get; set; }
        public Nullable<decimal> IDCOMUNICACION { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string RESPUESTA { get; set; }
        public Nullable<decimal> USUARIO { get; set; }
    }
}
