/*
 * Holds one record with a required decimal CODIGO, seven text properties, six nullable DateTime
 * values and two nullable decimals.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO13
    {
        public decimal CODIGO { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string EMAIL { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECMANDATO { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> FEC_MOD { get; set; }
        /// <summary>
        /// FORMAPAGO and IMP_DESCUENTO are nullable, so a missing value reads as null rather than
        /// 0, which any code summing or comparing them has to handle.
        /// </summary>
        public Nullable<decimal> FORMAPAGO { get; set; }
        public Nullable<decimal> IMP_DESCUENTO { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<System.DateTime> FECALTARECIBOS { get; set; }
        public string MANDATO { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public string TIPO_DOC { get; set; }
    }
}
