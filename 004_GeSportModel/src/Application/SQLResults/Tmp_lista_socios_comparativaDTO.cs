/*
 * Holds a decimal TOTAL for each string MES, ANO and TIPO, with a nullable installation code.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Tmp_lista_socios_comparativaDTO {
        public  Nullable<decimal> CODINSTALACION { get; set; }
        public  string MES { get; set; }
        public  string ANO { get; set; }
        public  decimal TOTAL { get; set; }
        public  string TIPO { get; set; }
    }
}
