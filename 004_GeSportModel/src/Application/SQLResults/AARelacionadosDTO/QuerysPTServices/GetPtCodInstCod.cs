/*
 * Row with a decimal ID, NUMTICKET, a nullable HORA, MINUTOSCOMPRADOS and MINUTOSPENDIENTES,
 * MONITOR text and FINALIZADO.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPTServices
{
    public class GetPtCodInstCod
    {
        public decimal ID { get; set; }
        public string NUMTICKET { get; set; }
        public System.Nullable<System.DateTime> HORA { get; set; }
        public Nullable<decimal> MINUTOSCOMPRADOS { get; set; }
        public Nullable<decimal> MINUTOSPENDIENTES { get; set; }
        public string MONITOR { get; set; }
        /// <summary>
        /// Nullable bool, so it holds true, false, or null when unset.
        /// </summary>
        public Nullable<bool> FINALIZADO { get; set; }
    }
}
