/*
 * Holds a required decimal CODABONADO, ALIAS, name and MOTIVO text, and optional FECALTA and
 * FECBAJA; MOTIVO is text here, not the number AbonadosDTO4 uses.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAccesoMinusvalidos
{
    public class AccesoMinusvalidos2DTO
    {
        public decimal CODABONADO { get; set; }
        public string ALIAS { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string MOTIVO { get; set; }
    }
}
