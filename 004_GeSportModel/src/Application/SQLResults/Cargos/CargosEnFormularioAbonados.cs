/*
 * Partial class flattening a row with CODINSTALACION, CODIGO, FECHA and APUNTE, the nullable codes
 * CODCARGO, NUMTAQUILLA and CODUSUARIO, plus RECIBO, ENVIADO, DESCRIPCION, PRECIO and TAQUILLA.
 */
using System;

namespace GeSportModel.Application.SQLResults.Cargos
{
    public partial class CargosEnFormularioAbonados
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public System.DateTime FECHA { get; set; }
        public decimal APUNTE { get; set; }
        public Nullable<decimal> CODCARGO { get; set; }
        public Nullable<decimal> NUMTAQUILLA { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public string RECIBO { get; set; }
        /// <summary>
        /// ENVIADO is a nullable bool here, unlike the nullable int ENVIADO in MovtosCursosDTO2.
        /// </summary>
        public Nullable<bool> ENVIADO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public decimal TAQUILLA { get; set; }
    }
}
