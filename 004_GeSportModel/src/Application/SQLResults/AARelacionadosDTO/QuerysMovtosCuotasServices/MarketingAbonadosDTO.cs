/*
 * Holds four plain holders with no logic. Each has a nullable CODINSTALACION and a NOMBRE,
 * followed by nullable decimal figures. Nullable<decimal> is the same type as decimal?, and a null
 * figure stays distinct from a 0 figure.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCuotasServices
{
    public partial class MarketingAbonadosDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        /// <summary>
        /// ALTAS, BAJAS, ABONADOS and TITULARES are independent fields. Nothing here derives one
        /// from the others.
        /// </summary>
        public Nullable<decimal> TITULARES { get; set; }
    }

    public partial class MarketingAbonadosPorcentualDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// ABONADOS_FIELES and ABONADOS_FIELES1 are separate fields, and nothing here relates them.
        /// </summary>
        public Nullable<decimal> ABONADOS_FIELES { get; set; }
        public Nullable<decimal> ABONADOS_FIELES1 { get; set; }
        public Nullable<decimal> REINCORPORACIONES { get; set; }
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
    }

    public partial class MarketingAnalisisDevolucionesDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// DEVOLUCIONES, RECOBRO, ESFUERZO and MOROSIDAD are stored as given. Nothing here computes
        /// one from another.
        /// </summary>
        public Nullable<decimal> DEVOLUCIONES { get; set; }
        public Nullable<decimal> RECOBRO { get; set; }
        public Nullable<decimal> ESFUERZO { get; set; }
        public Nullable<decimal> MOROSIDAD { get; set; }
    }

    public partial class MarketingConsumoDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// INGRESOS and the four INGRESOS_ fields are stored separately. Nothing here checks that
        /// the parts add up to INGRESOS.
        /// </summary>
        public Nullable<decimal> INGRESOS { get; set; }
        public Nullable<decimal> INGRESOS_ABONOS { get; set; }
        public Nullable<decimal> INGRESOS_CUROS { get; set; }
        public Nullable<decimal> INGRESOS_ALQUILERES { get; set; }
        public Nullable<decimal> INGRESOS_RESTO { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
    }
}
