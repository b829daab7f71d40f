/*
 * Carries a required FECHA DateTime, a required CODMATERIAL decimal and DESCRIPCION text; only
 * CANTIDAD is nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAlbaranesCompraServices
{
    public class AlbaranesComprasDTO2
    {
        public System.DateTime FECHA { get; set; }
        public decimal CODMATERIAL { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
    }
}
