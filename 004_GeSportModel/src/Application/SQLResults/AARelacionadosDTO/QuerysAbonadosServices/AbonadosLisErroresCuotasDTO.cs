/*
 * Receives one result row that uses int? rather than decimal for its numeric columns.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosLisErroresCuotasDTO
    {
        public int? CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDO { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public int? EDAD { get; set; }
        public string CUOTA { get; set; }
        /// <summary>
        /// EDADDESDE and EDADHASTA sit beside EDAD as separate nullable ints, and no check here
        /// relates the three.
        /// </summary>
        public int? EDADDESDE { get; set; }
        public int? EDADHASTA { get; set; }
        public string BLOQUEO { get; set; }
        public DateTime? VALIDO { get; set; }
    }
}
