/*
 * Holds a string CODESTETICA1 key, a DESCRIPCION and a nullable decimal IMPORTE.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class CodesteticaDTO
    {
        public string CODESTETICA1 { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
