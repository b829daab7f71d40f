/*
 * Holds two codes, CODCAJA1 and CODCAJA2, a user, FECHA and HORA as separate DateTime values, and
 * a nullable IMPORTE. Nothing here checks that the two codes differ.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class TraspasocajasDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODCAJA1 { get; set; }
        public  decimal CODCAJA2 { get; set; }
        public  decimal CODUSUARIO { get; set; }
        public  global::System.DateTime FECHA { get; set; }
        public  global::System.DateTime HORA { get; set; }
        public  Nullable<decimal> IMPORTE { get; set; }
    }
}
