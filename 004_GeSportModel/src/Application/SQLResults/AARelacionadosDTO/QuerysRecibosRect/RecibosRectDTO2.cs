/*
 * Row with a nullable CODINSTALACION and CODIGO, NUMRECIBO, a non-nullable FECHA, USUARIO and
 * DESCRIPCION; an unset FECHA reads DateTime.MinValue.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysRecibosRect
{
    public class RecibosRectDTO2
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public System.DateTime FECHA { get; set; }
        public string USUARIO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
