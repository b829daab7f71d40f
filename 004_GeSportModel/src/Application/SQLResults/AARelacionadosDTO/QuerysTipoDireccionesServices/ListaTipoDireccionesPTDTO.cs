/*
 * Pairs a decimal TIPO with its PT text, in the same shape as ListaTiposDireccionesPTDTO.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTipoDireccionesServices
{
    public class ListaTipoDireccionesPTDTO
    {
        public decimal TIPO { get; set; }
        public string PT { get; set; }
    }
}
