/*
 * Row of CODLIBRA, DESCRIPCION, a nullable PRECIOCOMPRA and ALMACEN text, with no logic.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysStockCodLibraServices
{
    public class StockCodLibraDTO2
    {
        public string CODLIBRA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIOCOMPRA { get; set; }
        public string ALMACEN { get; set; }
    }
}
