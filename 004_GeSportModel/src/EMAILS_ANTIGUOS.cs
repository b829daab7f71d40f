/*
 * Holds an EMAIL string under a required CODINSTALACION and an optional CODIGO.
 */
namespace GeSportModel
{
    using System;
    
    public partial class EMAILS_ANTIGUOS
    {
        public decimal CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string EMAIL { get; set; }
    }
}
