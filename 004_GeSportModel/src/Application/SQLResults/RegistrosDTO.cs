/*
 * Holds one row with a nullable ID. FECHA, CODINSTALACION and CODIGO are non-nullable value types,
 * while TIPO, TIPO_SUBIDA and URL are free strings.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RegistrosDTO
    {
        public Nullable<decimal> ID { get; set; }
        public System.DateTime FECHA { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string TIPO { get; set; }
        public string TIPO_SUBIDA { get; set; }
        public string URL { get; set; }

    }
}
