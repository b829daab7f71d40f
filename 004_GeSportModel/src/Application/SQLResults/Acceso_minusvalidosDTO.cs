/*
 * Holds two non-nullable decimal codes, two nullable dates and a MOTIVO string; an unset object
 * reads 0, null and null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Acceso_minusvalidosDTO
    {
        public decimal CODABONADO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string MOTIVO { get; set; }
    }
}
