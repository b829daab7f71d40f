/*
 * A decimal TIPO plus PT text, matching ListaTipoDireccionesPTDTO field for field.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTipoDireccionesServices
{
    public class ListaTiposDireccionesPTDTO
    {
        public decimal TIPO { get; set; }
        public string PT { get; set; }
    }
}
