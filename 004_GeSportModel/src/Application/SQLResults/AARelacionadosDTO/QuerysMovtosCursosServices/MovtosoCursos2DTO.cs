/*
 * Course row carrying CODCURSO, DESCRIPCION, two nullable amounts IMPORTEC and IMPORTEP, and a
 * nullable FECFIN date.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCursosServices
{
    public class MovtosoCursos2DTO
    {
        public string CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTEC { get; set; }
        public Nullable<decimal> IMPORTEP { get; set; }
        public Nullable<System.DateTime> FECFIN { get; set; }
    }
}
