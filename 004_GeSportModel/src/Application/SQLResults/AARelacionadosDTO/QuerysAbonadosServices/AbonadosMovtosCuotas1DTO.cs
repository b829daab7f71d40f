/*
 * Receives a short result row with a nullable CODIGO and FECNACIM and three string columns.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosMovtosCuotas1DTO
    {
        public decimal? CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public DateTime? FECNACIM { get; set; }
    }
}
