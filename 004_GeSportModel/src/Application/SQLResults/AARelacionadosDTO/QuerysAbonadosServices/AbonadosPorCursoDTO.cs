/*
 * Receives one result row; DIAS_TRANSCURRIDOS, ASISTENCIAS and FALTAS are independent int? values
 * that nothing here keeps consistent, and CURSILLISTA is text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosPorCursoDTO
    {
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public DateTime? FECNACIM { get; set; }
        public int? CODIGO { get; set; }
        public decimal? IMPORTE { get; set; }
        public int? DIAS_TRANSCURRIDOS { get; set; }
        public int? ASISTENCIAS { get; set; }
        public int? FALTAS { get; set; }
        public string CURSILLISTA { get; set; }
    }
}
