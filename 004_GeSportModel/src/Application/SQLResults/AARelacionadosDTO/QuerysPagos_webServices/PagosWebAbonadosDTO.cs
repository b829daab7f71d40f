/*
 * Row of a nullable decimal Importe and three string fields: IdTransaccion, NumTarjeta and
 * CaducidadTarjeta.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPagos_webServices
{
    public class PagosWebAbonadosDTO
    {
        public Nullable<decimal> Importe { get; set; }
        public string IdTransaccion { get; set; }
        public string NumTarjeta { get; set; }
        public string CaducidadTarjeta { get; set; }

    }
}
