/*
 * Holds one row. FECHACADUCIDAD is a non-nullable DateTime that reads DateTime.MinValue when
 * unset, and TOKEN is a plain string.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class TarjetasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string TOKEN { get; set; }
        public System.DateTime FECHACADUCIDAD { get; set; }
        public decimal CODIGOEMPRESA { get; set; }
    }
}
