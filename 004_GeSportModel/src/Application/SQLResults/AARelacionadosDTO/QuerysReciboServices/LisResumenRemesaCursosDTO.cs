/*
 * Course remesa row with a nullable FECHA, CODINSTALACION, CODIGO and CODDEVOLUCION, plus
 * NUMRECIBO, DESCRIPCION, IMPORTE, the INSTALACION name and MOTIVODEVOLUCION.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class LisResumenRemesaCursosDTO
    {
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        /// <summary>
        /// CODDEVOLUCION is nullable, so null tells rows without a code apart from code 0.
        /// </summary>
        public Nullable<decimal> CODDEVOLUCION { get; set; }
        public string NUMRECIBO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string INSTALACION { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
    }
}
