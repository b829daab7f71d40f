/*
 * Row of non-nullable FECHA and MODIFICADO dates, a decimal IMPORTE and MOTIVODEVOLUCION text; an
 * unset date reads DateTime.MinValue.
 */
using System;


namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class RecibosMotivosDevoluciones2DTO
    {        
        public DateTime FECHA { get; set; }
        public DateTime MODIFICADO { get; set; }
        public decimal IMPORTE { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
    }
}
