/*
 * Holds a required decimal CODIGO plus optional FECALTA and FECBAJA DateTime values, null when
 * unset.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO11
    {
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
    }
}
