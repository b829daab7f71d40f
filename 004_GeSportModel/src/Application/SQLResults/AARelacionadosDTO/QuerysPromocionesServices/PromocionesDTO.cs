/*
 * Partial class with a non-nullable ID_PROMOCION, a DESCRIPCION, and the nullable codes
 * ID_PROMO_AMIGO and CODAMIGO.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPromocionesServices
{
    public partial class PromocionesDTO
    {
        public decimal ID_PROMOCION { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> ID_PROMO_AMIGO { get; set; }
        public Nullable<decimal> CODAMIGO { get; set; }
    }
}
