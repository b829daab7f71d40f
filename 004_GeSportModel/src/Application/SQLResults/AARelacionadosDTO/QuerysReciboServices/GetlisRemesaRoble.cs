/*
 * Row of CODIGO, APELLIDOS, NOMBRE, DESCRIPCION3, IMPORTE and MOTIVODEVOLUCION text, in which both
 * numeric fields are nullable decimals.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class GetLisRemesaRoble
    {
        public Nullable<decimal> CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string DESCRIPCION3 { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
    }
}
