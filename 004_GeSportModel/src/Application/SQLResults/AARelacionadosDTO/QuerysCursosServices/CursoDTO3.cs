/*
 * Carries CODCURSO, CURSO, FECHA, HORA and MONITOR all as text; only NUMERO is a number, and an
 * optional one.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class CursoDTO3
    {
        public string CODCURSO { get; set; }
        public string CURSO { get; set; }
        public string FECHA { get; set; }
        public string HORA { get; set; }
        public string MONITOR { get; set; }
        public Nullable<decimal> NUMERO { get; set; }
    }
}
