/*
 * A single nullable decimal TOTAL that can hold null as well as an amount.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTraspasoCajaServices
{
    public class TraspasoCajaIMPORTEDTO
    {
        public Nullable<decimal> TOTAL { get; set; }
    }
}
