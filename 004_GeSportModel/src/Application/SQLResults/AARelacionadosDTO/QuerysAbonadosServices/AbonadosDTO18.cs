/*
 * Holds required decimal CODINSTALACION and CODIGO with INSTALACION and name text, three optional
 * DateTime values, an optional EDAD, optional phones, and CURSILLISTA, EMAIL, PUBLICIDAD and SEXO
 * text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO18
    {
        public decimal CODINSTALACION { get; set; }
        public string INSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        /// <summary>
        /// EDAD is its own nullable decimal beside FECNACIM; nothing here derives one from the
        /// other, so the two can disagree.
        /// </summary>
        public Nullable<decimal> EDAD { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string PUBLICIDAD { get; set; }
        public string SEXO { get; set; }
    }
}
