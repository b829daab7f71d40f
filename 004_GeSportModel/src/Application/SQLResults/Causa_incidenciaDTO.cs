
/*
 * Holds a decimal CODCAUSA with two string members named ES and PT.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Causa_incidenciaDTO
    {
        public decimal CODCAUSA { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
