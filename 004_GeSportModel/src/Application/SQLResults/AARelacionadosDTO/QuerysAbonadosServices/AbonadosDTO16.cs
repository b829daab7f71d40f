/*
 * Holds a required decimal CODIGO, name and contact text, optional FECALTA and FECBAJA dates,
 * optional phone numbers and CUOTA, TITULAR and PUBLICIDAD as text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO16
    {
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string SEXO { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string CUOTA { get; set; }
        /// <summary>
        /// TITULAR is text here, whereas AbonadosDTO20 types a property of the same name as
        /// Nullable&lt;decimal&gt;.
        /// </summary>
        public string TITULAR { get; set; }
        public string PUBLICIDAD { get; set; }
    }
}
