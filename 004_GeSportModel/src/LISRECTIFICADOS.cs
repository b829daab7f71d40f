/*
 * Holds one row per CODIGO and NUMRECIBO with a nullable FECHA plus USUARIO and MOTIVO strings,
 * with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISRECTIFICADOS
    {
        public decimal CODSESION { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public string USUARIO { get; set; }
        public string MOTIVO { get; set; }
    }
}
