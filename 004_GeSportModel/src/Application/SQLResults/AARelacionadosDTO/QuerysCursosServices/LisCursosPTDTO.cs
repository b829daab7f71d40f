/*
 * Carries one record in lower-case names, mixing int codes and counts, decimal precio and total,
 * descripcion, monitor, Finalizado and numticket text, and an optional fecha.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class LisCursosPTDTO
    {
        public int codconcepto { get; set; }
        public string descripcion { get; set; }
        public decimal precio { get; set; }
        public int minutoscomprados { get; set; }
        public int codmonitor { get; set; }
        public string monitor { get; set; }
        public int Cuenta { get; set; }
        public decimal total { get; set; }
        /// <summary>
        /// fecha is the only Nullable&lt;T&gt; property; every int and decimal here reads 0 when
        /// unset, and total is not computed from precio here.
        /// </summary>
        public Nullable<DateTime> fecha { get; set; }
        public int codigo { get; set; }
        public string Finalizado { get; set; }
        public string numticket { get; set; }
    }
}
