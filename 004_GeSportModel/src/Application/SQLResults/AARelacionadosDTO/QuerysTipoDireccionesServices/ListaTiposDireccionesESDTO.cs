/*
 * Holds a decimal TIPO with both ES and PT text values side by side.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTipoDireccionesServices
{
    public class ListaTiposDireccionesESDTO
    {
        public decimal TIPO { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
