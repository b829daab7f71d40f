
/*
 * Pairs a non-nullable CODCURSO_ANTIGUO with a nullable CODCURSO_NUEVO under one CODINSTALACION,
 * so a row can exist with no CODCURSO_NUEVO value.
 */
namespace GeSportModel.Application.SQLResults
{

    public class Cursos_renovacionDTO 
    {


        public decimal CODINSTALACION { get; set; }

        public decimal CODCURSO_ANTIGUO { get; set; }

        public decimal? CODCURSO_NUEVO { get; set; }

        public decimal? ENVIADO { get; set; }

        public string TIPO { get; set; }
    }
}
