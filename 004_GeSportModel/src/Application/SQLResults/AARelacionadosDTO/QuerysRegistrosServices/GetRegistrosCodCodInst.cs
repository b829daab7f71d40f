/*
 * Row with a nullable ID, a non-nullable FECHA, and the text fields TIPO, URL and TIPO_SUBIDA.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysRegistrosServices
{
    public class GetRegistrosCodCodInst
    {
        public Nullable<decimal> ID { get; set; }
        public System.DateTime FECHA { get; set; }
        public string TIPO { get; set; }
        public string URL { get; set; }
        public string TIPO_SUBIDA { get; set; }
    }
}
