/*
 * Holds three plain holders with no logic. ASISTENCIA is a non-nullable int in both
 * MovimientosAnalisisAsistencias and MovimientosTramosDTO, so it reads 0 when unset rather than
 * null.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovimientosServices
{
    public class MovimientosAnalisisAsistencias
    {
        public string DESCRIPCION { get; set; }
        public DateTime? FECHA { get; set; }
        public int ASISTENCIA { get; set; }
    }

    public partial class MovimientosInstalacionesDTO
    {
        public DateTime? Fec { get; set; }
        /// <summary>
        /// Hora is a string while Fec is a nullable date, so combining the two needs code that
        /// parses Hora.
        /// </summary>
        public string Hora { get; set; }
        public string INSTALACION { get; set; }
    }

    public partial class MovimientosTramosDTO
    {
        /// <summary>
        /// TRAMOHORA is free text, so any ordering of these records by it is a string comparison.
        /// </summary>
        public string TRAMOHORA { get; set; }
        public int ASISTENCIA { get; set; }
    }
}
