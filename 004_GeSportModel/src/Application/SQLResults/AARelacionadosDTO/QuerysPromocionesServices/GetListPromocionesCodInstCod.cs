/*
 * List row of a non-nullable FECHA, a DESCRIPCION and a decimal ID_PROMOCION.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPromocionesServices
{
    public class GetListPromocionesCodInstCod
    {
        public System.DateTime FECHA { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal ID_PROMOCION { get; set; }
    }
}
