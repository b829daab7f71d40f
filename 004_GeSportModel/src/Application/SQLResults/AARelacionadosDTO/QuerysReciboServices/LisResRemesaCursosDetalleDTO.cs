/*
 * Detail row with a nullable FECHA_EMISION, CODINSTALACION and INSTALACION name, CODIGO, TIPO,
 * CODIGO_TITULAR, NUMRECIBO, DESCRIPCION and IMPORTE.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class LisResRemesaCursosDetalleDTO
    {
        public Nullable<System.DateTime> FECHA_EMISION { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string INSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        /// <summary>
        /// TIPO is numeric here, unlike the string TIPO in GetListPromociones.
        /// </summary>
        public Nullable<decimal> TIPO { get; set; }
        public Nullable<decimal> CODIGO_TITULAR { get; set; }
        public string NUMRECIBO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
