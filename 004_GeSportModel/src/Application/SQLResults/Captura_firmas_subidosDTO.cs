using System;

namespace GeSportModel.Application.SQLResults
{
    /// <summary>
    /// Holds a required decimal ID with nullable FECHAIMPRESION, FECHAFIRMA, CODIGO and
    /// CODINSTALACION and a string TIPO, so only ID has a non-null value on a new object.
    /// </summary>
    public class Captura_firmas_subidosDTO
    {
        public decimal ID { get; set; }
        public Nullable<System.DateTime> FECHAIMPRESION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<System.DateTime> FECHAFIRMA { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string TIPO { get; set; }
    }
}
