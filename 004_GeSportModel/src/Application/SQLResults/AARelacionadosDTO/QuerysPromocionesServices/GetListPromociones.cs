/*
 * Compact row of a decimal ID_PROMOCION with its DESCRIPCION and TIPO strings, suited to a list.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPromocionesServices
{
    public class GetListPromociones
    {
        public decimal ID_PROMOCION { get; set; }
        public string DESCRIPCION { get; set; }
        public string TIPO { get; set; }
    }
}
