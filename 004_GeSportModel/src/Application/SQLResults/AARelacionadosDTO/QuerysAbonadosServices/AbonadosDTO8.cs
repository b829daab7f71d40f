/*
 * Carries name and DNI text with an optional FECNACIM date and optional CODCUOTA, and has no
 * CODIGO property.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO8
    {
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
    }
}
