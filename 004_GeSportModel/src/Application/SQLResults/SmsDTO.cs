/*
 * Holds one row. FECENV, CODIGO and CODINSTALACION are non-nullable, ID and MOVIL are nullable
 * decimals, and ESTADO is text.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class SmsDTO
    {
        public System.DateTime FECENV { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public Nullable<decimal> ID { get; set; }
        public Nullable<decimal> MOVIL { get; set; }
        public string ESTADO { get; set; }
    }

}
