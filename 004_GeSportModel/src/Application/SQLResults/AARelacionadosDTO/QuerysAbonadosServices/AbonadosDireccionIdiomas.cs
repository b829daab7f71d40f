/*
 * Pairs two text values under the property names ES and PT.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDireccionIdiomas
    {
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
