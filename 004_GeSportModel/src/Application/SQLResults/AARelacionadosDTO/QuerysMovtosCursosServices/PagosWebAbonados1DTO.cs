/*
 * Row where CodEmpresa, Importe and IdTransaccion are nullable decimals, while NumTarjeta and
 * CaducidadTarjeta stay strings.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCursosServices
{
    public class PagosWebAbonados1DTO
    {

        public Nullable<decimal> CodEmpresa { get; set; }
        public Nullable<decimal> Importe { get; set; }
        public Nullable<decimal> IdTransaccion { get; set; }
        public string NumTarjeta { get; set; }
        public string CaducidadTarjeta { get; set; }
    }
}
