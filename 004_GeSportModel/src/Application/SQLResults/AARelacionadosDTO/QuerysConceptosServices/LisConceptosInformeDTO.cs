/*
 * Holds an optional int CODCONCEPTO, an optional decimal IMPORTE, and DESCRIPCION, VISIBLE and
 * DEPARTAMENTO as text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class LisConceptosInformeDTO
    {
        public Nullable<int> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string VISIBLE { get; set; }
        public string DEPARTAMENTO { get; set; }
    }
}
