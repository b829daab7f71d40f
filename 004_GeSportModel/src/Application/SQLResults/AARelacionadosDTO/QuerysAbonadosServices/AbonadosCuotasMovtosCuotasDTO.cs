/*
 * Holds one record with required decimal CODIGO and CODINSTALACION, name and CUOTA text, and
 * optional FECALTA and FECBAJA DateTime values.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosCuotasMovtosCuotasDTO
    {
        public decimal CODIGO { get; set; }
        public decimal CODINSTALACION { get; set; }
        /// <summary>
        /// CODIGORELACION is nullable, unlike the two codes above, so null is a legal value here
        /// where they would read 0.
        /// </summary>
        public Nullable<decimal> CODIGORELACION { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string CUOTA { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
    }
}
