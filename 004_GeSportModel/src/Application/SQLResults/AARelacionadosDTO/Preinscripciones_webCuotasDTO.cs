/*
 * Pairs a Preinscripciones_webDTO with a CuotasDTO under upper-case property names.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class Preinscripciones_webCuotasDTO
    {
        public Preinscripciones_webDTO PREINSCRIPCIONES_WEB { get; set; }
        public CuotasDTO CUOTAS { get; set; }
    }
}
