/*
 * Get/set record in which every non-string member is nullable, so an unset instance holds only
 * nulls.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class ObservacionesDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string OBSERVACIONES { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
    }
}
