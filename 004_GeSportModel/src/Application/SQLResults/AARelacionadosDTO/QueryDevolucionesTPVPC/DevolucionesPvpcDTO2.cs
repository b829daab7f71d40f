/*
 * Receives one row of a query result; every property is nullable, so a missing column value maps
 * to null, and the System import supplies DateTime.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QueryDevolucionesTPVPC
{
    public class DevolucionesPvpcDTO2
    {
        public DateTime? FECHASOLICITUD { get; set; }
        public decimal? CODABONADO { get; set; }
        public string ALIAS { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? IMPORTE { get; set; }
        public string OBSERVACIONES { get; set; }
        public string MOTIVO { get; set; }
        public string USUARIO { get; set; }
        public decimal? CODEMPRESA { get; set; }
        public string NUMTICKET { get; set; }
        /// <summary>
        /// ANULADO and APROBADO are kept as strings rather than bool, and this class performs no
        /// conversion on them.
        /// </summary>
        public string ANULADO { get; set; }
        public string APROBADO { get; set; }
        public decimal? CODINSTALACION { get; set; }
        public string TIPO { get; set; }
        public string INFO { get; set; }
    }
}
