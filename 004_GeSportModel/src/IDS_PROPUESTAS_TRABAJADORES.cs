/*
 * Plain get/set record with no logic, so nothing here checks the values.
 */
namespace GeSportModel
{
    using System;
    
    public partial class IDS_PROPUESTAS_TRABAJADORES
    {
        public decimal IDDOCUMENTO { get; set; }
        public int CODIGO_PROCESO { get; set; }
        /// <summary>
        /// CODIGO_FECHA is non-nullable, so an unset instance reads DateTime.MinValue rather than
        /// null.
        /// </summary>
        public System.DateTime CODIGO_FECHA { get; set; }
        public string DNI { get; set; }
        /// <summary>
        /// Both variation dates are nullable, and nothing requires FECHA_INICIO_VARIACION to come
        /// before FECHA_FIN_VARIACION.
        /// </summary>
        public Nullable<System.DateTime> FECHA_INICIO_VARIACION { get; set; }
        public Nullable<System.DateTime> FECHA_FIN_VARIACION { get; set; }
        public Nullable<decimal> CENTRO_ID { get; set; }
        public System.DateTime FECHAINSERCION { get; set; }
        public string MANUAL { get; set; }
    }
}
