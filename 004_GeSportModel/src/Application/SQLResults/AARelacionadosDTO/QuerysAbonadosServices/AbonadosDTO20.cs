/*
 * Holds one record with an optional FECNACIM, contact and name text, CURSILLISTA, PUBLICIDAD, SEXO
 * and DESCRIPCION text, optional dates and nullable numeric codes.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO20
    {
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string CURSILLISTA { get; set; }
        public string PUBLICIDAD { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string SEXO { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        /// <summary>
        /// CODINSTALACION and CODIGO are nullable here, as in AbonadosDTO19, rather than the
        /// required decimals most classes use.
        /// </summary>
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        /// <summary>
        /// TITULAR is a nullable decimal here but a string in AbonadosDTO16, so values cannot pass
        /// between the two without conversion.
        /// </summary>
        public Nullable<decimal> TITULAR { get; set; }
    }
}
