/*
 * A plain holder pairing NUMFACTURA with a nullable FECHA and OBSERVACIONES text. NUMFACTURA is a
 * string, so sorting by it compares characters rather than numeric values: "10" sorts before "9".
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysFacturasServices
{
    public partial class NumFacturaFechaObsDTO
    {
        public string NUMFACTURA { get; set; }
        public DateTime? FECHA { get; set; }
        public string OBSERVACIONES { get; set; }
    }
}
