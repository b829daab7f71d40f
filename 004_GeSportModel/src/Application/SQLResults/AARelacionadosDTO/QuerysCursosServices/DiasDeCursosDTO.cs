/*
 * Holds optional PLAZAS, OCUPADAS and CODMONITOR decimals, MONITOR and DESCRIPCION text, optional
 * HORADESDE and HORAHASTA DateTime values and seven string properties D1 to D7.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class DiasDeCursosDTO
    {
        public Nullable<decimal> PLAZAS { get; set; }
        /// <summary>
        /// PLAZAS and OCUPADAS are set independently; nothing here keeps OCUPADAS at or below
        /// PLAZAS.
        /// </summary>
        public Nullable<decimal> OCUPADAS { get; set; }
        public Nullable<decimal> CODMONITOR { get; set; }
        public string MONITOR { get; set; }
        public Nullable<System.DateTime> HORADESDE { get; set; }
        public Nullable<System.DateTime> HORAHASTA { get; set; }
        public string DESCRIPCION { get; set; }
        /// <summary>
        /// D1 to D7 are seven separate string properties with no indexer, so code reading them must
        /// name each one.
        /// </summary>
        public string D1 { get; set; }
        public string D2 { get; set; }
        public string D3 { get; set; }
        public string D4 { get; set; }
        public string D5 { get; set; }
        public string D6 { get; set; }
        public string D7 { get; set; }
    }
}
