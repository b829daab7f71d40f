/*
 * Carries a course code and description with start and end dates. Either date may be null, so no
 * date range is guaranteed.
 */
using System;

namespace GeSportModel.Application.SQLResults.Cursos
{
    public  class CursosPreviewGridDTO {
        public  string CODCURSO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  Nullable<global::System.DateTime> FECINICIO { get; set; }
        public  Nullable<global::System.DateTime> FECFIN { get; set; }
    }
}
