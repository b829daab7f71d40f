/*
 * Carries a ConceptosDTO, a Matriculas2DTO and a CuotasDTO together as one combined result row.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class ConceptosMatriculas2DTO
    {
        public ConceptosDTO Conceptos { get; set; }
        public Matriculas2DTO Matriculas2 { get; set; }
        public CuotasDTO Cuotas { get; set; }
    }
}
