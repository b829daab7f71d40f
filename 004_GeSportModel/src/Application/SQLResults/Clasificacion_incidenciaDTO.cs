
/*
 * Holds a decimal CODCLASIFICACION and ES and PT strings, the same shape as Causa_incidenciaDTO.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Clasificacion_incidenciaDTO
    {
        public decimal CODCLASIFICACION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
