/*
 * Receives one result row with lower-case property names apart from NOMBREINSTALACION; every
 * numeric and date field is nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosListadoPagosWebDTO
    {
        public string NOMBREINSTALACION { get; set; }
        public decimal? codinst { get; set; }
        public decimal? codigo { get; set; }
        public decimal? codigorelacion { get; set; }
        public string nombre { get; set; }
        public string apellidos { get; set; }
        public DateTime? fecaltarecibos { get; set; }
        public decimal? imp_descuento { get; set; }
        /// <summary>
        /// validado and bloqueado are strings, and fecha_bloqueo and fecha_desbloqueo are separate
        /// nullable dates; this class enforces no relation between them.
        /// </summary>
        public string validado { get; set; }
        public DateTime? fecha_bloqueo { get; set; }
        public DateTime? fecha_desbloqueo { get; set; }
        public string bloqueado { get; set; }
        public string recibo { get; set; }
        public decimal? descuento_recibo { get; set; }
    }
}
