/*
 * Get/set record in which every member is nullable, so an unset instance holds only nulls.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MovimientosDTO
    {
        /// <summary>
        /// HORAENTRADA and HORASALIDA are independent; nothing here checks that HORASALIDA is later
        /// than HORAENTRADA.
        /// </summary>
        public Nullable<System.DateTime> HORAENTRADA { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public Nullable<decimal> INSTALACIONABONADO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<System.DateTime> HORASALIDA { get; set; }
    }
}
