/*
 * Remesa summary row for a CODINSTALACION and a CODEMPRESA with their names, a NUMERO, two
 * descriptions, Cantidad, Importe and FECHA.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class ResumenRemesasDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<int> NUMERO { get; set; }
        public string Descripcion { get; set; }
        public Nullable<decimal> Cantidad { get; set; }
        public Nullable<decimal> Importe { get; set; }
        public string DESCRIPTION2 { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string NOMBREEMPRESA { get; set; }
        public string NOMBREINSTALACION { get; set; }
        /// <summary>
        /// FECHA is a string, so its format and ordering depend on whatever text is stored.
        /// </summary>
        public string FECHA { get; set; }
    }
}
