/*
 * Carries a required decimal CODIGO, DNI and name text, an optional CODCUOTA, three optional dates
 * and CUOTA text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO5
    {
        public decimal CODIGO { get; set; }
        public string DNI { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        /// <summary>
        /// CUOTA text sits beside the numeric CODCUOTA; the two are set independently and may
        /// disagree.
        /// </summary>
        public string CUOTA { get; set; }
    }
}
