/*
 * Holds required CODINSTALACION, CODCARGO and TAQUILLA decimals and nullable PRECIO, TIPOIVA,
 * CODCONCEPTO, CODEMPRESA and ENVIADO.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class CargosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCARGO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        /// <summary>
        /// TAQUILLA is non-nullable, so an unset object reads 0 here rather than null.
        /// </summary>
        public decimal TAQUILLA { get; set; }
        public Nullable<decimal> TIPOIVA { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
    }
}
