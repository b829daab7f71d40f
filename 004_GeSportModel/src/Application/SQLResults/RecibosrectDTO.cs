/*
 * Holds one row. Only CODINSTALACION and CODIGO are non-nullable, so they read 0 when unset.
 * NUMRECIBO, FECHA, CODUSUARIO and IDMOTIV may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RecibosrectDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public Nullable<decimal> IDMOTIV { get; set; }
    }
}
