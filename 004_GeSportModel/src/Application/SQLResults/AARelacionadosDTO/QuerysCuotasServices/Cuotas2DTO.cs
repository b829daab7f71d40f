/*
 * Holds required decimal CODINSTALACION and CODCUOTA, DESCRIPCION text, optional IMPORTE and
 * IMPORTE_REMESA, four pairs of optional DateTime values, and optional VISIBLE and PERMANENCIA
 * numbers.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices
{
    public class Cuotas2DTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> IMPORTE_REMESA { get; set; }
        /// <summary>
        /// The four HORAINICIO and HORAFIN pairs are independent nullable values; nothing here
        /// checks that a start precedes its end or that pairs are filled in order.
        /// </summary>
        public Nullable<System.DateTime> HORAINICIO1 { get; set; }
        public Nullable<System.DateTime> HORAFIN1 { get; set; }
        public Nullable<System.DateTime> HORAINICIO2 { get; set; }
        public Nullable<System.DateTime> HORAFIN2 { get; set; }
        public Nullable<System.DateTime> HORAINICIO3 { get; set; }
        public Nullable<System.DateTime> HORAFIN3 { get; set; }
        public Nullable<System.DateTime> HORAINICIO4 { get; set; }
        public Nullable<System.DateTime> HORAFIN4 { get; set; }
        /// <summary>
        /// VISIBLE is a nullable decimal here, while LisConceptosInformeDTO types its VISIBLE as
        /// text.
        /// </summary>
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> PERMANENCIA { get; set; }
    }
}
