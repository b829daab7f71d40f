/*
 * Holds a required FECHA and ID_BLOQUEO, DESCRIPCION text, and an optional FECHA_DESBLOQUEO that
 * stays null when unset.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysBloqueosServices
{
    public class BloqueosMotivosBloqueosDTO
    {
        public System.DateTime FECHA { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal ID_BLOQUEO { get; set; }
        public Nullable<System.DateTime> FECHA_DESBLOQUEO { get; set; }
    }
}
