/*
 * Row of a nullable IMPORTE and the upper-case text columns IDTRANSACCION, NUMTARJETA and
 * CADUCIDADTARJETA, matching the shape of PagosWebAbonadosDTO.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class GetRecibosNumRecCodInstCod
    {
        public Nullable<decimal> IMPORTE { get; set; }
        public string IDTRANSACCION { get; set; }
        public string NUMTARJETA { get; set; }
        public string CADUCIDADTARJETA { get; set; }
    }
}
